' Turns the rows of the report grid into a text receipt for a 48-column printer, with a single
' method in this part of the form class doing the work. Locals set inside the row loop hold the
' widths, header labels and formatted cell texts of the current layout. Running totals, the last
' group and subgroup names and several flags carry over from row to row. For each data row the
' order is fixed: fill the layout, print the column header once, close and open group and subgroup
' headings, print the row's values, then add its total. After the loop the last group is closed,
' the grand total and version line are appended, and the text goes to vendasFuncoes.Impressao.
Imports System.Drawing.Printing
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Printing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraPrinting

Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the whole receipt as one markup string from the rows of grdViewRelatorio and sends it
    ''' to the non-fiscal printer in a single call. The text of cboSelecaoRelatorio picks the
    ''' layout. "Listagem" selections print one product per row with unit price, quantity, unit and
    ''' net value. "Agrupado" selections print one label and its total per row. A selection that
    ''' matches no case leaves every flag False and every value empty, so each row adds only blank
    ''' lines and the grand total stays 0.
    ''' </summary>
    Public Sub GerarImpressaoProdutosVendidos()
        ' The outer handler catches only what escapes the inner one. Here that means an exception
        ' thrown while the inner Catch is itself logging; both handlers call GravaErroGeral with
        ' True as the second argument.
        Try
            ' All report building and the print call sit in this inner block. An exception from
            ' any grid read, string-to-Decimal conversion or printer call jumps to its handler,
            ' and the text built so far is dropped with the method's locals.
            Try
                ' TextoImpressao is the one buffer for the whole receipt. It starts with whatever
                ' GeraCabecalhoRelatorio returns for the "Produtos Vendidos" title, and every
                ' later step only appends to it with &=, so the printed order is exactly the order
                ' in which the code below runs.
                Dim TextoImpressao As String = GeraCabecalhoRelatorio("Produtos Vendidos", True)

                ' Only a missing or non-positive base width is replaced; a positive value set
                ' elsewhere is kept.
                If impressor.QtdColunasBase <= 0 Then impressor.QtdColunasBase = 48

                ' Every width set in the loop adds up to 48, so the printer width is set to 48 on
                ' every run, whatever it held before.
                impressor.Fechamento.QtdColunasImpressora = 48

                ' GrupoAnterior starts empty, so the first row with a non-empty group name always
                ' opens a heading.
                Dim GrupoAnterior As String = ""
                ' Level of the most recent non-empty group heading, taken from the NivelGrupo
                ' entry of the grid lookup. It is read only after the loop, to choose how the last
                ' group is closed. If no group heading is ever opened it stays 0, and the
                ' single-line close is used.
                Dim NivelDoGrupoAnterior As Integer = 0
                ' SubgrupoAnterior starts empty as well, so the first non-empty subgroup name
                ' always gets a heading.
                Dim SubgrupoAnterior As String = ""

                ' Width in characters of each printed column for the current row. There are six
                ' slots, indexes 0 to 5. The five-column layout fills 0 to 4, and the two-column
                ' layouts overwrite just 0 and 1.
                Dim ColunasImpressao(5) As Integer
                ' Holds the number of spaces put in front of each header label: the column width
                ' minus the label length after the label is clipped to the data width. Each case
                ' recomputes it on every row.
                Dim ColunasImpressaoAnterior(5) As Integer
                ' Data width per column. It is passed to RetornaValorColunaFormatado together with
                ' the column width, and it is also the length limit given to Mid when the header
                ' labels are measured.
                Dim ColunasDadosImpressao(5) As Integer

                ' Formatted text for each column of the current row, as returned by
                ' RetornaValorColunaFormatado. The print step joins these strings with no
                ' separator, so any space between two columns has to be part of the returned text.
                ' Slots that a layout does not use keep what an earlier row wrote, but they are
                ' not printed.
                Dim ValorColunas(5) As String

                ' Turns on the group and subgroup break logic and the closing totals after the
                ' loop. "Grupo e SubGrupo Agrupado" and every Listagem case except Listagem Abc
                ' set it True. The other Agrupado cases and Produtos Fracionados set it False, and
                ' Listagem Abc leaves it at this starting False.
                Dim MostraSubTotalPeloNivelAnterior As Boolean = False

                ' Four value columns is the default used by every Listagem case. Agrupado cases
                ' lower it to 2 and "Produtos Fracionados" raises it to 5.
                Dim QuantidadeColunasImpresso As Integer = 4

                ' Column header line for the current layout. It is rebuilt on every row but, with
                ' AgrupaDados set, printed just once. With no matching case it stays empty.
                Dim DescricaoColunaAnterior As String = ""

                ' Every case in the Select sets this to True, so it stays False only when the
                ' selection text matches none of them.
                Dim AgrupaDados As Boolean = False
                ' Rises from 0 to 1 when the header is first appended and is not changed
                ' afterwards, so every later row skips the header.
                Dim NumeroLinhaImpresso As Integer = 0

                ' Total of the current row, converted from that row's formatted total column. It
                ' is not cleared between rows. With no matching case nothing assigns it, so it
                ' stays 0 and every sum stays 0.
                Dim TotalDoProduto As Decimal = 0
                ' Running subtotal of the open subgroup. It is cleared when a subgroup heading is
                ' printed. At a group break it is also cleared for a level-0 group whose subgroup
                ' handle passes the check there.
                Dim TotalDoSubGrupo As Decimal = 0
                ' Running total of the open group. It is cleared just after a new group heading is
                ' printed, so it covers the rows from that heading onward.
                Dim TotalDoGrupo As Decimal = 0
                ' Grand total of every data row. Nothing in the method clears it; it is only added
                ' to.
                Dim TotalGeral As Decimal = 0

                ' Tells the subgroup block whether the group carried over from the previous row.
                ' It becomes True when the group name is unchanged, which includes a first row
                ' whose group name is empty, since both sides are then empty. It becomes False
                ' right after a new group heading. A row with a changed but empty group name
                ' leaves it as it was.
                Dim SubgrupoDiferente As Boolean = False

                ' Product-name line printed above the values in the Listagem layouts, wrapped in
                ' <n> tags. If the descricao_produto cell yields Nothing, the ToString call
                ' throws, and the whole receipt is abandoned through the handler.
                Dim DescricaoProdutoAnterior As String = ""

                ' Adds a simple-line tag and a blank line after each row. It is set by every
                ' Listagem case and by Produtos Fracionados, while the Agrupado cases leave it
                ' False.
                Dim MostraTotalItem As Boolean = False

                ' i is a data row handle, so the loop runs over every data row (DataRowCount),
                ' those of collapsed groups too.
                For i As Integer = 0 To grdViewRelatorio.DataRowCount - 1
                    ' GetDataRow returns Nothing for grid group rows, so only data rows are
                    ' printed and totalled.
                    If Not IsNothing(grdViewRelatorio.GetDataRow(i)) Then
                        ' Widths are reset on every row because the two-column and five-column
                        ' cases overwrite some entries. Each set adds up to the 48-column line: 11
                        ' + 11 + 7 + 19 = 48.
                        ColunasImpressao(0) = 11
                        ColunasImpressao(1) = 11
                        ColunasImpressao(2) = 7
                        ' The last and widest column, 19 characters, receives the net total in the
                        ' four-column layouts.
                        ColunasImpressao(3) = 19

                        ' Each data width must not exceed its column width. Header padding is the
                        ' column width minus the label clipped to this width, and Space throws
                        ' ArgumentException on a negative count.
                        ColunasDadosImpressao(0) = 10
                        ' Only the quantity column has a data width equal to its column width (11
                        ' and 11). The other three are one less than their columns (10, 6 and 18).
                        ColunasDadosImpressao(1) = 11
                        ColunasDadosImpressao(2) = 6
                        ColunasDadosImpressao(3) = 18

                        ' The combo text is read again on every row, so all rows share one layout
                        ' only while the text stays unchanged during the loop. Matching is on the
                        ' whole string, so a text that differs in spelling or accents falls
                        ' through every case.
                        Select Case cboSelecaoRelatorio.Text
                            ' This selection prints no group headings or subtotals, because
                            ' MostraSubTotalPeloNivelAnterior stays False; only the grand total
                            ' follows the rows.
                            Case "Listagem Abc"
                                ' Listagem Abc sets AgrupaDados, so its header prints once, but it
                                ' never sets the break flag. Its rows therefore follow one another
                                ' under that single header with no group or subgroup headings.
                                AgrupaDados = True
                                ' Listagem Abc also turns on the per-row rule, so each product
                                ' block ends with a simple line even though no group totals are
                                ' printed.
                                MostraTotalItem = True

                                ' Header padding right-aligns each label in its column.
                                ' "V.Unitário" is 10 characters, so 11 - 10 = 1 space. The others
                                ' are Qtd 11 - 3 = 8, Und 7 - 3 = 4 and Líquido 19 - 7 = 12. The
                                ' label printed below must keep the same length as the one
                                ' measured here, or every column after it shifts.
                                ColunasImpressaoAnterior(0) = ColunasImpressao(0) - Len(Mid("V.Unitário", 1, ColunasDadosImpressao(0)))
                                ' Mid clips each label to its data width before measuring it. With
                                ' the widths here no label is clipped. If the first data width
                                ' were cut to 8, Mid would return "V.Unitár", the padding would
                                ' become 11 - 8 = 3, and the full ten-character label printed
                                ' below would push the header two characters past 48.
                                ColunasImpressaoAnterior(1) = ColunasImpressao(1) - Len(Mid("Qtd", 1, ColunasDadosImpressao(1)))
                                ColunasImpressaoAnterior(2) = ColunasImpressao(2) - Len(Mid("Und", 1, ColunasDadosImpressao(2)))
                                ' The 19 - 7 = 12 spaces before "Líquido" place that label against
                                ' the right edge of the 48-column line.
                                ColunasImpressaoAnterior(3) = ColunasImpressao(3) - Len(Mid("Líquido", 1, ColunasDadosImpressao(3)))

                                ' The header adds up to 1 + 10 + 8 + 3 + 4 + 3 + 12 + 7 = 48
                                ' characters, followed by a newline.
                                DescricaoColunaAnterior = Space(ColunasImpressaoAnterior(0)) + "V.Unitátio" +
                                                        Space(ColunasImpressaoAnterior(1)) + "Qtd" +
                                                        Space(ColunasImpressaoAnterior(2)) + "Und" +
                                                        Space(ColunasImpressaoAnterior(3)) + "Líquido" + vbNewLine

                                ' Read from the descricao_produto cell of the same row and printed
                                ' on its own line before the values. It is rebuilt for each row,
                                ' so the name always matches the values under it.
                                DescricaoProdutoAnterior = "<n>" & grdViewRelatorio.GetRowCellValue(i, "descricao_produto").ToString & "</n>" + vbNewLine

                                ' Flag pattern used in every call: price and total columns pass
                                ' True first; quantity, unit and contador pass True second; label
                                ' columns pass all three False. Only the dataSistemaTexto calls of
                                ' Dia Agrupado and Data Agrupado pass True third.
                                ValorColunas(0) = RetornaValorColunaFormatado("valor_unitario", ColunasImpressao(0), ColunasDadosImpressao(0), grdViewRelatorio, i, True, False, False)
                                ' Quantity gets the 11/11 widths, the one column whose data width
                                ' equals its column width.
                                ValorColunas(1) = RetornaValorColunaFormatado("quantidade", ColunasImpressao(1), ColunasDadosImpressao(1), grdViewRelatorio, i, False, True, False)
                                ' The unit of sale goes in the narrow 7-wide column, with a data
                                ' width of 6.
                                ValorColunas(2) = RetornaValorColunaFormatado("unidade_venda", ColunasImpressao(2), ColunasDadosImpressao(2), grdViewRelatorio, i, False, True, False)
                                ' The "total" field fills the last column and is also the source
                                ' of TotalDoProduto below. The printed amount and the summed
                                ' amount therefore come from the same formatted text.
                                ValorColunas(3) = RetornaValorColunaFormatado("total", ColunasImpressao(3), ColunasDadosImpressao(3), grdViewRelatorio, i, True, False, False)

                                ' TotalDoProduto is a Decimal filled from the formatted column
                                ' text. The text returned for "total" must convert back to a
                                ' number under the current culture. If it does not, the conversion
                                ' throws and the handler runs with nothing printed.
                                TotalDoProduto = ValorColunas(3)

                            ' From here the Listagem cases repeat the Listagem Abc body line for
                            ' line, except that they set the break flag. Which headings appear
                            ' depends on the names the grid lookup returns for each row, not on
                            ' which Listagem case is chosen.
                            Case "Grupo e SubGrupo Listagem"
                                AgrupaDados = True
                                MostraSubTotalPeloNivelAnterior = True
                                MostraTotalItem = True

                                ColunasImpressaoAnterior(0) = ColunasImpressao(0) - Len(Mid("V.Unitário", 1, ColunasDadosImpressao(0)))
                                ColunasImpressaoAnterior(1) = ColunasImpressao(1) - Len(Mid("Qtd", 1, ColunasDadosImpressao(1)))
                                ColunasImpressaoAnterior(2) = ColunasImpressao(2) - Len(Mid("Und", 1, ColunasDadosImpressao(2)))
                                ColunasImpressaoAnterior(3) = ColunasImpressao(3) - Len(Mid("Líquido", 1, ColunasDadosImpressao(3)))

                                DescricaoColunaAnterior = Space(ColunasImpressaoAnterior(0)) + "V.Unitátio" +
                                                        Space(ColunasImpressaoAnterior(1)) + "Qtd" +
                                                        Space(ColunasImpressaoAnterior(2)) + "Und" +
                                                        Space(ColunasImpressaoAnterior(3)) + "Líquido" + vbNewLine

                                DescricaoProdutoAnterior = "<n>" & grdViewRelatorio.GetRowCellValue(i, "descricao_produto").ToString & "</n>" + vbNewLine

                                ValorColunas(0) = RetornaValorColunaFormatado("valor_unitario", ColunasImpressao(0), ColunasDadosImpressao(0), grdViewRelatorio, i, True, False, False)
                                ValorColunas(1) = RetornaValorColunaFormatado("quantidade", ColunasImpressao(1), ColunasDadosImpressao(1), grdViewRelatorio, i, False, True, False)
                                ValorColunas(2) = RetornaValorColunaFormatado("unidade_venda", ColunasImpressao(2), ColunasDadosImpressao(2), grdViewRelatorio, i, False, True, False)
                                ValorColunas(3) = RetornaValorColunaFormatado("total", ColunasImpressao(3), ColunasDadosImpressao(3), grdViewRelatorio, i, True, False, False)

                                TotalDoProduto = ValorColunas(3)

                            ' The only two-column layout that still prints group headings and
                            ' subtotals.
                            Case "Grupo e SubGrupo Agrupado"
                                ' QuantidadeColunasImpresso is declared outside the loop and is
                                ' not reset per row. The Listagem cases never assign it and so
                                ' depend on its starting value of 4.
                                QuantidadeColunasImpresso = 2

                                MostraSubTotalPeloNivelAnterior = True
                                AgrupaDados = True

                                ' Two 24-character columns fill the 48-column line. The header
                                ' puts the label at the left edge and "Total" at the right:
                                ' "Subgrupo" (8) + 16 + 19 spaces + "Total" (5) = 48.
                                ColunasImpressao(0) = 24
                                ' Both halves are 24, so 24 + 24 = 48. Indexes 0 and 1 overwrite
                                ' the 11/11 widths set at the top of the row, while indexes 2 and
                                ' 3 keep values that the two-column print step never reads.
                                ColunasImpressao(1) = 24

                                ColunasDadosImpressao(0) = 23
                                ColunasDadosImpressao(1) = 23

                                ColunasImpressaoAnterior(0) = ColunasImpressao(0) - Len(Mid("Subgrupo", 1, ColunasDadosImpressao(0)))
                                ColunasImpressaoAnterior(1) = ColunasImpressao(1) - Len(Mid("Total", 1, ColunasDadosImpressao(1)))

                                DescricaoColunaAnterior = "Subgrupo" + Space(ColunasImpressaoAnterior(0)) + Space(ColunasImpressaoAnterior(1)) + "Total" + vbNewLine

                                ' The first column shows the row's subgroup field in the 24-wide
                                ' slot.
                                ValorColunas(0) = RetornaValorColunaFormatado("subgrupo", ColunasImpressao(0), ColunasDadosImpressao(0), grdViewRelatorio, i, False, False, False)
                                ' The total sits in the right-hand column and is the value
                                ' converted into TotalDoProduto.
                                ValorColunas(1) = RetornaValorColunaFormatado("total", ColunasImpressao(1), ColunasDadosImpressao(1), grdViewRelatorio, i, True, False, False)

                                ' In the two-column layouts the total is the second column, so the
                                ' product total comes from index 1.
                                TotalDoProduto = ValorColunas(1)

                            ' Grupo Listagem has the same four-column body and flags as "Grupo e
                            ' SubGrupo Listagem".
                            Case "Grupo Listagem"
                                AgrupaDados = True
                                MostraSubTotalPeloNivelAnterior = True
                                MostraTotalItem = True

                                ColunasImpressaoAnterior(0) = ColunasImpressao(0) - Len(Mid("V.Unitário", 1, ColunasDadosImpressao(0)))
                                ColunasImpressaoAnterior(1) = ColunasImpressao(1) - Len(Mid("Qtd", 1, ColunasDadosImpressao(1)))
                                ColunasImpressaoAnterior(2) = ColunasImpressao(2) - Len(Mid("Und", 1, ColunasDadosImpressao(2)))
                                ColunasImpressaoAnterior(3) = ColunasImpressao(3) - Len(Mid("Líquido", 1, ColunasDadosImpressao(3)))

                                DescricaoColunaAnterior = Space(ColunasImpressaoAnterior(0)) + "V.Unitátio" +
                                                        Space(ColunasImpressaoAnterior(1)) + "Qtd" +
                                                        Space(ColunasImpressaoAnterior(2)) + "Und" +
                                                        Space(ColunasImpressaoAnterior(3)) + "Líquido" + vbNewLine

                                DescricaoProdutoAnterior = "<n>" & grdViewRelatorio.GetRowCellValue(i, "descricao_produto").ToString & "</n>" + vbNewLine

                                ValorColunas(0) = RetornaValorColunaFormatado("valor_unitario", ColunasImpressao(0), ColunasDadosImpressao(0), grdViewRelatorio, i, True, False, False)
                                ValorColunas(1) = RetornaValorColunaFormatado("quantidade", ColunasImpressao(1), ColunasDadosImpressao(1), grdViewRelatorio, i, False, True, False)
                                ValorColunas(2) = RetornaValorColunaFormatado("unidade_venda", ColunasImpressao(2), ColunasDadosImpressao(2), grdViewRelatorio, i, False, True, False)
                                ValorColunas(3) = RetornaValorColunaFormatado("total", ColunasImpressao(3), ColunasDadosImpressao(3), grdViewRelatorio, i, True, False, False)

                                TotalDoProduto = ValorColunas(3)

                            ' Grupo Agrupado prints one line per row, with the group field and its
                            ' total. There are no headings, breaks or per-row rules. Header
                            ' arithmetic: "Grupo" (5) + 19 + 19 + "Total" (5) = 48.
                            Case "Grupo Agrupado"
                                QuantidadeColunasImpresso = 2
                                ' The flag is declared outside the loop, so assigning False here
                                ' keeps this layout's rows out of the break block on every row.
                                MostraSubTotalPeloNivelAnterior = False
                                AgrupaDados = True

                                ColunasImpressao(0) = 24
                                ColunasImpressao(1) = 24

                                ColunasDadosImpressao(0) = 23
                                ColunasDadosImpressao(1) = 23

                                ColunasImpressaoAnterior(0) = ColunasImpressao(0) - Len(Mid("Grupo", 1, ColunasDadosImpressao(0)))
                                ColunasImpressaoAnterior(1) = ColunasImpressao(1) - Len(Mid("Total", 1, ColunasDadosImpressao(1)))

                                DescricaoColunaAnterior = "Grupo" + Space(ColunasImpressaoAnterior(0)) + Space(ColunasImpressaoAnterior(1)) + "Total" + vbNewLine

                                ValorColunas(0) = RetornaValorColunaFormatado("grupo", ColunasImpressao(0), ColunasDadosImpressao(0), grdViewRelatorio, i, False, False, False)
                                ValorColunas(1) = RetornaValorColunaFormatado("total", ColunasImpressao(1), ColunasDadosImpressao(1), grdViewRelatorio, i, True, False, False)

                                ' Each Agrupado row still adds its total to all three running
                                ' totals, although with breaks off only the grand total is
                                ' printed.
                                TotalDoProduto = ValorColunas(1)

                            ' SubGrupo Listagem repeats the shared Listagem body; only the case
                            ' label differs.
                            Case "SubGrupo Listagem"
                                AgrupaDados = True
                                MostraSubTotalPeloNivelAnterior = True
                                MostraTotalItem = True

                                ColunasImpressaoAnterior(0) = ColunasImpressao(0) - Len(Mid("V.Unitário", 1, ColunasDadosImpressao(0)))
                                ColunasImpressaoAnterior(1) = ColunasImpressao(1) - Len(Mid("Qtd", 1, ColunasDadosImpressao(1)))
                                ColunasImpressaoAnterior(2) = ColunasImpressao(2) - Len(Mid("Und", 1, ColunasDadosImpressao(2)))
                                ColunasImpressaoAnterior(3) = ColunasImpressao(3) - Len(Mid("Líquido", 1, ColunasDadosImpressao(3)))

                                DescricaoColunaAnterior = Space(ColunasImpressaoAnterior(0)) + "V.Unitátio" +
                                                        Space(ColunasImpressaoAnterior(1)) + "Qtd" +
                                                        Space(ColunasImpressaoAnterior(2)) + "Und" +
                                                        Space(ColunasImpressaoAnterior(3)) + "Líquido" + vbNewLine

                                DescricaoProdutoAnterior = "<n>" & grdViewRelatorio.GetRowCellValue(i, "descricao_produto").ToString & "</n>" + vbNewLine

                                ValorColunas(0) = RetornaValorColunaFormatado("valor_unitario", ColunasImpressao(0), ColunasDadosImpressao(0), grdViewRelatorio, i, True, False, False)
                                ValorColunas(1) = RetornaValorColunaFormatado("quantidade", ColunasImpressao(1), ColunasDadosImpressao(1), grdViewRelatorio, i, False, True, False)
                                ValorColunas(2) = RetornaValorColunaFormatado("unidade_venda", ColunasImpressao(2), ColunasDadosImpressao(2), grdViewRelatorio, i, False, True, False)
                                ValorColunas(3) = RetornaValorColunaFormatado("total", ColunasImpressao(3), ColunasDadosImpressao(3), grdViewRelatorio, i, True, False, False)

                                TotalDoProduto = ValorColunas(3)

                            ' SubGrupo Agrupado uses the same header arithmetic as the grouped
                            ' subgroup case, 8 + 16 + 19 + 5 = 48, but turns the break logic off.
                            Case "SubGrupo Agrupado"
                                QuantidadeColunasImpresso = 2
                                MostraSubTotalPeloNivelAnterior = False
                                AgrupaDados = True

                                ColunasImpressao(0) = 24
                                ColunasImpressao(1) = 24

                                ColunasDadosImpressao(0) = 23
                                ColunasDadosImpressao(1) = 23

                                ColunasImpressaoAnterior(0) = ColunasImpressao(0) - Len(Mid("Subgrupo", 1, ColunasDadosImpressao(0)))
                                ColunasImpressaoAnterior(1) = ColunasImpressao(1) - Len(Mid("Total", 1, ColunasDadosImpressao(1)))

                                DescricaoColunaAnterior = "Subgrupo" + Space(ColunasImpressaoAnterior(0)) + Space(ColunasImpressaoAnterior(1)) + "Total" + vbNewLine

                                ValorColunas(0) = RetornaValorColunaFormatado("subgrupo", ColunasImpressao(0), ColunasDadosImpressao(0), grdViewRelatorio, i, False, False, False)
                                ValorColunas(1) = RetornaValorColunaFormatado("total", ColunasImpressao(1), ColunasDadosImpressao(1), grdViewRelatorio, i, True, False, False)

                                TotalDoProduto = ValorColunas(1)

                            ' Dia Listagem uses the shared four-column Listagem body.
                            Case "Dia Listagem"
                                AgrupaDados = True
                                MostraSubTotalPeloNivelAnterior = True
                                MostraTotalItem = True

                                ColunasImpressaoAnterior(0) = ColunasImpressao(0) - Len(Mid("V.Unitário", 1, ColunasDadosImpressao(0)))
                                ColunasImpressaoAnterior(1) = ColunasImpressao(1) - Len(Mid("Qtd", 1, ColunasDadosImpressao(1)))
                                ColunasImpressaoAnterior(2) = ColunasImpressao(2) - Len(Mid("Und", 1, ColunasDadosImpressao(2)))
                                ColunasImpressaoAnterior(3) = ColunasImpressao(3) - Len(Mid("Líquido", 1, ColunasDadosImpressao(3)))

                                DescricaoColunaAnterior = Space(ColunasImpressaoAnterior(0)) + "V.Unitátio" +
                                                        Space(ColunasImpressaoAnterior(1)) + "Qtd" +
                                                        Space(ColunasImpressaoAnterior(2)) + "Und" +
                                                        Space(ColunasImpressaoAnterior(3)) + "Líquido" + vbNewLine

                                DescricaoProdutoAnterior = "<n>" & grdViewRelatorio.GetRowCellValue(i, "descricao_produto").ToString & "</n>" + vbNewLine

                                ValorColunas(0) = RetornaValorColunaFormatado("valor_unitario", ColunasImpressao(0), ColunasDadosImpressao(0), grdViewRelatorio, i, True, False, False)
                                ValorColunas(1) = RetornaValorColunaFormatado("quantidade", ColunasImpressao(1), ColunasDadosImpressao(1), grdViewRelatorio, i, False, True, False)
                                ValorColunas(2) = RetornaValorColunaFormatado("unidade_venda", ColunasImpressao(2), ColunasDadosImpressao(2), grdViewRelatorio, i, False, True, False)
                                ValorColunas(3) = RetornaValorColunaFormatado("total", ColunasImpressao(3), ColunasDadosImpressao(3), grdViewRelatorio, i, True, False, False)

                                TotalDoProduto = ValorColunas(3)

                            ' Dia Agrupado prints the dataSistemaTexto field. The header is "Data"
                            ' (4) + 20 + 19 + "Total" (5) = 48.
                            Case "Dia Agrupado"
                                QuantidadeColunasImpresso = 2
                                MostraSubTotalPeloNivelAnterior = False
                                AgrupaDados = True

                                ColunasImpressao(0) = 24
                                ColunasImpressao(1) = 24

                                ColunasDadosImpressao(0) = 23
                                ColunasDadosImpressao(1) = 23

                                ColunasImpressaoAnterior(0) = ColunasImpressao(0) - Len(Mid("Data", 1, ColunasDadosImpressao(0)))
                                ColunasImpressaoAnterior(1) = ColunasImpressao(1) - Len(Mid("Total", 1, ColunasDadosImpressao(1)))

                                DescricaoColunaAnterior = "Data" + Space(ColunasImpressaoAnterior(0)) + Space(ColunasImpressaoAnterior(1)) + "Total" + vbNewLine

                                ValorColunas(0) = RetornaValorColunaFormatado("dataSistemaTexto", ColunasImpressao(0), ColunasDadosImpressao(0), grdViewRelatorio, i, False, False, True)
                                ValorColunas(1) = RetornaValorColunaFormatado("total", ColunasImpressao(1), ColunasDadosImpressao(1), grdViewRelatorio, i, True, False, False)

                                TotalDoProduto = ValorColunas(1)

                            ' Data Listagem has a body identical to Dia Listagem's.
                            Case "Data Listagem"
                                AgrupaDados = True
                                MostraSubTotalPeloNivelAnterior = True
                                MostraTotalItem = True

                                ColunasImpressaoAnterior(0) = ColunasImpressao(0) - Len(Mid("V.Unitário", 1, ColunasDadosImpressao(0)))
                                ColunasImpressaoAnterior(1) = ColunasImpressao(1) - Len(Mid("Qtd", 1, ColunasDadosImpressao(1)))
                                ColunasImpressaoAnterior(2) = ColunasImpressao(2) - Len(Mid("Und", 1, ColunasDadosImpressao(2)))
                                ColunasImpressaoAnterior(3) = ColunasImpressao(3) - Len(Mid("Líquido", 1, ColunasDadosImpressao(3)))

                                DescricaoColunaAnterior = Space(ColunasImpressaoAnterior(0)) + "V.Unitátio" +
                                                        Space(ColunasImpressaoAnterior(1)) + "Qtd" +
                                                        Space(ColunasImpressaoAnterior(2)) + "Und" +
                                                        Space(ColunasImpressaoAnterior(3)) + "Líquido" + vbNewLine

                                DescricaoProdutoAnterior = "<n>" & grdViewRelatorio.GetRowCellValue(i, "descricao_produto").ToString & "</n>" + vbNewLine

                                ValorColunas(0) = RetornaValorColunaFormatado("valor_unitario", ColunasImpressao(0), ColunasDadosImpressao(0), grdViewRelatorio, i, True, False, False)
                                ValorColunas(1) = RetornaValorColunaFormatado("quantidade", ColunasImpressao(1), ColunasDadosImpressao(1), grdViewRelatorio, i, False, True, False)
                                ValorColunas(2) = RetornaValorColunaFormatado("unidade_venda", ColunasImpressao(2), ColunasDadosImpressao(2), grdViewRelatorio, i, False, True, False)
                                ValorColunas(3) = RetornaValorColunaFormatado("total", ColunasImpressao(3), ColunasDadosImpressao(3), grdViewRelatorio, i, True, False, False)

                                TotalDoProduto = ValorColunas(3)

                            ' Data Agrupado reads the same dataSistemaTexto field with the same
                            ' third flag as Dia Agrupado, so the two layouts print alike.
                            Case "Data Agrupado"
                                QuantidadeColunasImpresso = 2
                                MostraSubTotalPeloNivelAnterior = False
                                AgrupaDados = True

                                ColunasImpressao(0) = 24
                                ColunasImpressao(1) = 24

                                ColunasDadosImpressao(0) = 23
                                ColunasDadosImpressao(1) = 23

                                ColunasImpressaoAnterior(0) = ColunasImpressao(0) - Len(Mid("Data", 1, ColunasDadosImpressao(0)))
                                ColunasImpressaoAnterior(1) = ColunasImpressao(1) - Len(Mid("Total", 1, ColunasDadosImpressao(1)))

                                DescricaoColunaAnterior = "Data" + Space(ColunasImpressaoAnterior(0)) + Space(ColunasImpressaoAnterior(1)) + "Total" + vbNewLine

                                ValorColunas(0) = RetornaValorColunaFormatado("dataSistemaTexto", ColunasImpressao(0), ColunasDadosImpressao(0), grdViewRelatorio, i, False, False, True)
                                ValorColunas(1) = RetornaValorColunaFormatado("total", ColunasImpressao(1), ColunasDadosImpressao(1), grdViewRelatorio, i, True, False, False)

                                TotalDoProduto = ValorColunas(1)

                            ' Mês Listagem uses the shared four-column body.
                            Case "Mês Listagem"
                                AgrupaDados = True
                                MostraSubTotalPeloNivelAnterior = True
                                MostraTotalItem = True

                                ColunasImpressaoAnterior(0) = ColunasImpressao(0) - Len(Mid("V.Unitário", 1, ColunasDadosImpressao(0)))
                                ColunasImpressaoAnterior(1) = ColunasImpressao(1) - Len(Mid("Qtd", 1, ColunasDadosImpressao(1)))
                                ColunasImpressaoAnterior(2) = ColunasImpressao(2) - Len(Mid("Und", 1, ColunasDadosImpressao(2)))
                                ColunasImpressaoAnterior(3) = ColunasImpressao(3) - Len(Mid("Líquido", 1, ColunasDadosImpressao(3)))

                                DescricaoColunaAnterior = Space(ColunasImpressaoAnterior(0)) + "V.Unitátio" +
                                                        Space(ColunasImpressaoAnterior(1)) + "Qtd" +
                                                        Space(ColunasImpressaoAnterior(2)) + "Und" +
                                                        Space(ColunasImpressaoAnterior(3)) + "Líquido" + vbNewLine

                                DescricaoProdutoAnterior = "<n>" & grdViewRelatorio.GetRowCellValue(i, "descricao_produto").ToString & "</n>" + vbNewLine

                                ValorColunas(0) = RetornaValorColunaFormatado("valor_unitario", ColunasImpressao(0), ColunasDadosImpressao(0), grdViewRelatorio, i, True, False, False)
                                ValorColunas(1) = RetornaValorColunaFormatado("quantidade", ColunasImpressao(1), ColunasDadosImpressao(1), grdViewRelatorio, i, False, True, False)
                                ValorColunas(2) = RetornaValorColunaFormatado("unidade_venda", ColunasImpressao(2), ColunasDadosImpressao(2), grdViewRelatorio, i, False, True, False)
                                ValorColunas(3) = RetornaValorColunaFormatado("total", ColunasImpressao(3), ColunasDadosImpressao(3), grdViewRelatorio, i, True, False, False)

                                TotalDoProduto = ValorColunas(3)

                            ' Mês Agrupado puts mesTextoSistema in the first column. The header is
                            ' 3 + 21 + 19 + 5 = 48.
                            Case "Mês Agrupado"
                                QuantidadeColunasImpresso = 2
                                MostraSubTotalPeloNivelAnterior = False
                                AgrupaDados = True

                                ColunasImpressao(0) = 24
                                ColunasImpressao(1) = 24

                                ColunasDadosImpressao(0) = 23
                                ColunasDadosImpressao(1) = 23

                                ' Padding is measured on "Mes" while "Mês" is printed. Both are
                                ' three characters, so the header stays 48 wide.
                                ColunasImpressaoAnterior(0) = ColunasImpressao(0) - Len(Mid("Mes", 1, ColunasDadosImpressao(0)))
                                ColunasImpressaoAnterior(1) = ColunasImpressao(1) - Len(Mid("Total", 1, ColunasDadosImpressao(1)))

                                DescricaoColunaAnterior = "Mês" + Space(ColunasImpressaoAnterior(0)) + Space(ColunasImpressaoAnterior(1)) + "Total" + vbNewLine

                                ValorColunas(0) = RetornaValorColunaFormatado("mesTextoSistema", ColunasImpressao(0), ColunasDadosImpressao(0), grdViewRelatorio, i, False, False, False)
                                ValorColunas(1) = RetornaValorColunaFormatado("total", ColunasImpressao(1), ColunasDadosImpressao(1), grdViewRelatorio, i, True, False, False)

                                TotalDoProduto = ValorColunas(1)

                            ' Ano Listagem uses the shared four-column body.
                            Case "Ano Listagem"
                                AgrupaDados = True
                                MostraSubTotalPeloNivelAnterior = True
                                MostraTotalItem = True

                                ColunasImpressaoAnterior(0) = ColunasImpressao(0) - Len(Mid("V.Unitário", 1, ColunasDadosImpressao(0)))
                                ColunasImpressaoAnterior(1) = ColunasImpressao(1) - Len(Mid("Qtd", 1, ColunasDadosImpressao(1)))
                                ColunasImpressaoAnterior(2) = ColunasImpressao(2) - Len(Mid("Und", 1, ColunasDadosImpressao(2)))
                                ColunasImpressaoAnterior(3) = ColunasImpressao(3) - Len(Mid("Líquido", 1, ColunasDadosImpressao(3)))

                                DescricaoColunaAnterior = Space(ColunasImpressaoAnterior(0)) + "V.Unitátio" +
                                                        Space(ColunasImpressaoAnterior(1)) + "Qtd" +
                                                        Space(ColunasImpressaoAnterior(2)) + "Und" +
                                                        Space(ColunasImpressaoAnterior(3)) + "Líquido" + vbNewLine

                                DescricaoProdutoAnterior = "<n>" & grdViewRelatorio.GetRowCellValue(i, "descricao_produto").ToString & "</n>" + vbNewLine

                                ValorColunas(0) = RetornaValorColunaFormatado("valor_unitario", ColunasImpressao(0), ColunasDadosImpressao(0), grdViewRelatorio, i, True, False, False)
                                ValorColunas(1) = RetornaValorColunaFormatado("quantidade", ColunasImpressao(1), ColunasDadosImpressao(1), grdViewRelatorio, i, False, True, False)
                                ValorColunas(2) = RetornaValorColunaFormatado("unidade_venda", ColunasImpressao(2), ColunasDadosImpressao(2), grdViewRelatorio, i, False, True, False)
                                ValorColunas(3) = RetornaValorColunaFormatado("total", ColunasImpressao(3), ColunasDadosImpressao(3), grdViewRelatorio, i, True, False, False)

                                TotalDoProduto = ValorColunas(3)

                            ' Ano Agrupado puts anoSistema in the first column. "Ano" has 3
                            ' characters, so the padding is 21 and 19, as for Mês.
                            Case "Ano Agrupado"
                                QuantidadeColunasImpresso = 2
                                MostraSubTotalPeloNivelAnterior = False
                                AgrupaDados = True

                                ColunasImpressao(0) = 24
                                ColunasImpressao(1) = 24

                                ColunasDadosImpressao(0) = 23
                                ColunasDadosImpressao(1) = 23

                                ColunasImpressaoAnterior(0) = ColunasImpressao(0) - Len(Mid("Ano", 1, ColunasDadosImpressao(0)))
                                ColunasImpressaoAnterior(1) = ColunasImpressao(1) - Len(Mid("Total", 1, ColunasDadosImpressao(1)))

                                DescricaoColunaAnterior = "Ano" + Space(ColunasImpressaoAnterior(0)) + Space(ColunasImpressaoAnterior(1)) + "Total" + vbNewLine

                                ValorColunas(0) = RetornaValorColunaFormatado("anoSistema", ColunasImpressao(0), ColunasDadosImpressao(0), grdViewRelatorio, i, False, False, False)
                                ValorColunas(1) = RetornaValorColunaFormatado("total", ColunasImpressao(1), ColunasDadosImpressao(1), grdViewRelatorio, i, True, False, False)

                                TotalDoProduto = ValorColunas(1)

                            ' Hora Listagem uses the shared four-column body.
                            Case "Hora Listagem"
                                AgrupaDados = True
                                MostraSubTotalPeloNivelAnterior = True
                                MostraTotalItem = True

                                ColunasImpressaoAnterior(0) = ColunasImpressao(0) - Len(Mid("V.Unitário", 1, ColunasDadosImpressao(0)))
                                ColunasImpressaoAnterior(1) = ColunasImpressao(1) - Len(Mid("Qtd", 1, ColunasDadosImpressao(1)))
                                ColunasImpressaoAnterior(2) = ColunasImpressao(2) - Len(Mid("Und", 1, ColunasDadosImpressao(2)))
                                ColunasImpressaoAnterior(3) = ColunasImpressao(3) - Len(Mid("Líquido", 1, ColunasDadosImpressao(3)))

                                DescricaoColunaAnterior = Space(ColunasImpressaoAnterior(0)) + "V.Unitátio" +
                                                        Space(ColunasImpressaoAnterior(1)) + "Qtd" +
                                                        Space(ColunasImpressaoAnterior(2)) + "Und" +
                                                        Space(ColunasImpressaoAnterior(3)) + "Líquido" + vbNewLine

                                DescricaoProdutoAnterior = "<n>" & grdViewRelatorio.GetRowCellValue(i, "descricao_produto").ToString & "</n>" + vbNewLine

                                ValorColunas(0) = RetornaValorColunaFormatado("valor_unitario", ColunasImpressao(0), ColunasDadosImpressao(0), grdViewRelatorio, i, True, False, False)
                                ValorColunas(1) = RetornaValorColunaFormatado("quantidade", ColunasImpressao(1), ColunasDadosImpressao(1), grdViewRelatorio, i, False, True, False)
                                ValorColunas(2) = RetornaValorColunaFormatado("unidade_venda", ColunasImpressao(2), ColunasDadosImpressao(2), grdViewRelatorio, i, False, True, False)
                                ValorColunas(3) = RetornaValorColunaFormatado("total", ColunasImpressao(3), ColunasDadosImpressao(3), grdViewRelatorio, i, True, False, False)

                                TotalDoProduto = ValorColunas(3)

                            ' Hora Agrupado puts horaCompleta in the first column. "Hora" (4)
                            ' gives 20 + 19 spaces of padding.
                            Case "Hora Agrupado"
                                QuantidadeColunasImpresso = 2
                                MostraSubTotalPeloNivelAnterior = False
                                AgrupaDados = True

                                ColunasImpressao(0) = 24
                                ColunasImpressao(1) = 24

                                ColunasDadosImpressao(0) = 23
                                ColunasDadosImpressao(1) = 23

                                ColunasImpressaoAnterior(0) = ColunasImpressao(0) - Len(Mid("Hora", 1, ColunasDadosImpressao(0)))
                                ColunasImpressaoAnterior(1) = ColunasImpressao(1) - Len(Mid("Total", 1, ColunasDadosImpressao(1)))

                                DescricaoColunaAnterior = "Hora" + Space(ColunasImpressaoAnterior(0)) + Space(ColunasImpressaoAnterior(1)) + "Total" + vbNewLine

                                ValorColunas(0) = RetornaValorColunaFormatado("horaCompleta", ColunasImpressao(0), ColunasDadosImpressao(0), grdViewRelatorio, i, False, False, False)
                                ValorColunas(1) = RetornaValorColunaFormatado("total", ColunasImpressao(1), ColunasDadosImpressao(1), grdViewRelatorio, i, True, False, False)

                                TotalDoProduto = ValorColunas(1)

                            ' Módulo Listagem uses the shared four-column body.
                            Case "Módulo Listagem"
                                AgrupaDados = True
                                MostraSubTotalPeloNivelAnterior = True
                                MostraTotalItem = True

                                ColunasImpressaoAnterior(0) = ColunasImpressao(0) - Len(Mid("V.Unitário", 1, ColunasDadosImpressao(0)))
                                ColunasImpressaoAnterior(1) = ColunasImpressao(1) - Len(Mid("Qtd", 1, ColunasDadosImpressao(1)))
                                ColunasImpressaoAnterior(2) = ColunasImpressao(2) - Len(Mid("Und", 1, ColunasDadosImpressao(2)))
                                ColunasImpressaoAnterior(3) = ColunasImpressao(3) - Len(Mid("Líquido", 1, ColunasDadosImpressao(3)))

                                DescricaoColunaAnterior = Space(ColunasImpressaoAnterior(0)) + "V.Unitátio" +
                                                        Space(ColunasImpressaoAnterior(1)) + "Qtd" +
                                                        Space(ColunasImpressaoAnterior(2)) + "Und" +
                                                        Space(ColunasImpressaoAnterior(3)) + "Líquido" + vbNewLine

                                DescricaoProdutoAnterior = "<n>" & grdViewRelatorio.GetRowCellValue(i, "descricao_produto").ToString & "</n>" + vbNewLine

                                ValorColunas(0) = RetornaValorColunaFormatado("valor_unitario", ColunasImpressao(0), ColunasDadosImpressao(0), grdViewRelatorio, i, True, False, False)
                                ValorColunas(1) = RetornaValorColunaFormatado("quantidade", ColunasImpressao(1), ColunasDadosImpressao(1), grdViewRelatorio, i, False, True, False)
                                ValorColunas(2) = RetornaValorColunaFormatado("unidade_venda", ColunasImpressao(2), ColunasDadosImpressao(2), grdViewRelatorio, i, False, True, False)
                                ValorColunas(3) = RetornaValorColunaFormatado("total", ColunasImpressao(3), ColunasDadosImpressao(3), grdViewRelatorio, i, True, False, False)

                                TotalDoProduto = ValorColunas(3)

                            ' Módulo Agrupado puts the modulo field in the first column. The
                            ' header is 6 + 18 + 19 + 5 = 48.
                            Case "Módulo Agrupado"
                                QuantidadeColunasImpresso = 2
                                MostraSubTotalPeloNivelAnterior = False
                                AgrupaDados = True

                                ColunasImpressao(0) = 24
                                ColunasImpressao(1) = 24

                                ColunasDadosImpressao(0) = 23
                                ColunasDadosImpressao(1) = 23

                                ' "Modulo" is measured and "Módulo" printed; both are six
                                ' characters long.
                                ColunasImpressaoAnterior(0) = ColunasImpressao(0) - Len(Mid("Modulo", 1, ColunasDadosImpressao(0)))
                                ColunasImpressaoAnterior(1) = ColunasImpressao(1) - Len(Mid("Total", 1, ColunasDadosImpressao(1)))

                                DescricaoColunaAnterior = "Módulo" + Space(ColunasImpressaoAnterior(0)) + Space(ColunasImpressaoAnterior(1)) + "Total" + vbNewLine

                                ValorColunas(0) = RetornaValorColunaFormatado("modulo", ColunasImpressao(0), ColunasDadosImpressao(0), grdViewRelatorio, i, False, False, False)
                                ValorColunas(1) = RetornaValorColunaFormatado("total", ColunasImpressao(1), ColunasDadosImpressao(1), grdViewRelatorio, i, True, False, False)

                                TotalDoProduto = ValorColunas(1)

                            ' Periodo Listagem uses the shared four-column body.
                            Case "Periodo Listagem"
                                AgrupaDados = True
                                MostraSubTotalPeloNivelAnterior = True
                                MostraTotalItem = True

                                ColunasImpressaoAnterior(0) = ColunasImpressao(0) - Len(Mid("V.Unitário", 1, ColunasDadosImpressao(0)))
                                ColunasImpressaoAnterior(1) = ColunasImpressao(1) - Len(Mid("Qtd", 1, ColunasDadosImpressao(1)))
                                ColunasImpressaoAnterior(2) = ColunasImpressao(2) - Len(Mid("Und", 1, ColunasDadosImpressao(2)))
                                ColunasImpressaoAnterior(3) = ColunasImpressao(3) - Len(Mid("Líquido", 1, ColunasDadosImpressao(3)))

                                DescricaoColunaAnterior = Space(ColunasImpressaoAnterior(0)) + "V.Unitátio" +
                                                        Space(ColunasImpressaoAnterior(1)) + "Qtd" +
                                                        Space(ColunasImpressaoAnterior(2)) + "Und" +
                                                        Space(ColunasImpressaoAnterior(3)) + "Líquido" + vbNewLine

                                DescricaoProdutoAnterior = "<n>" & grdViewRelatorio.GetRowCellValue(i, "descricao_produto").ToString & "</n>" + vbNewLine

                                ValorColunas(0) = RetornaValorColunaFormatado("valor_unitario", ColunasImpressao(0), ColunasDadosImpressao(0), grdViewRelatorio, i, True, False, False)
                                ValorColunas(1) = RetornaValorColunaFormatado("quantidade", ColunasImpressao(1), ColunasDadosImpressao(1), grdViewRelatorio, i, False, True, False)
                                ValorColunas(2) = RetornaValorColunaFormatado("unidade_venda", ColunasImpressao(2), ColunasDadosImpressao(2), grdViewRelatorio, i, False, True, False)
                                ValorColunas(3) = RetornaValorColunaFormatado("total", ColunasImpressao(3), ColunasDadosImpressao(3), grdViewRelatorio, i, True, False, False)

                                TotalDoProduto = ValorColunas(3)

                            ' Periodo Agrupado reads periodo. The label is measured as "Periodo"
                            ' and printed as "Período", both seven characters long, so the header
                            ' is 7 + 17 + 19 + 5 = 48.
                            Case "Periodo Agrupado"
                                QuantidadeColunasImpresso = 2
                                MostraSubTotalPeloNivelAnterior = False
                                AgrupaDados = True

                                ColunasImpressao(0) = 24
                                ColunasImpressao(1) = 24

                                ColunasDadosImpressao(0) = 23
                                ColunasDadosImpressao(1) = 23

                                ColunasImpressaoAnterior(0) = ColunasImpressao(0) - Len(Mid("Periodo", 1, ColunasDadosImpressao(0)))
                                ColunasImpressaoAnterior(1) = ColunasImpressao(1) - Len(Mid("Total", 1, ColunasDadosImpressao(1)))

                                DescricaoColunaAnterior = "Período" + Space(ColunasImpressaoAnterior(0)) + Space(ColunasImpressaoAnterior(1)) + "Total" + vbNewLine

                                ValorColunas(0) = RetornaValorColunaFormatado("periodo", ColunasImpressao(0), ColunasDadosImpressao(0), grdViewRelatorio, i, False, False, False)
                                ValorColunas(1) = RetornaValorColunaFormatado("total", ColunasImpressao(1), ColunasDadosImpressao(1), grdViewRelatorio, i, True, False, False)

                                TotalDoProduto = ValorColunas(1)

                            ' Atendente Listagem uses the shared four-column body.
                            Case "Atendente Listagem"
                                AgrupaDados = True
                                MostraSubTotalPeloNivelAnterior = True
                                MostraTotalItem = True

                                ColunasImpressaoAnterior(0) = ColunasImpressao(0) - Len(Mid("V.Unitário", 1, ColunasDadosImpressao(0)))
                                ColunasImpressaoAnterior(1) = ColunasImpressao(1) - Len(Mid("Qtd", 1, ColunasDadosImpressao(1)))
                                ColunasImpressaoAnterior(2) = ColunasImpressao(2) - Len(Mid("Und", 1, ColunasDadosImpressao(2)))
                                ColunasImpressaoAnterior(3) = ColunasImpressao(3) - Len(Mid("Líquido", 1, ColunasDadosImpressao(3)))

                                DescricaoColunaAnterior = Space(ColunasImpressaoAnterior(0)) + "V.Unitátio" +
                                                        Space(ColunasImpressaoAnterior(1)) + "Qtd" +
                                                        Space(ColunasImpressaoAnterior(2)) + "Und" +
                                                        Space(ColunasImpressaoAnterior(3)) + "Líquido" + vbNewLine

                                DescricaoProdutoAnterior = "<n>" & grdViewRelatorio.GetRowCellValue(i, "descricao_produto").ToString & "</n>" + vbNewLine

                                ValorColunas(0) = RetornaValorColunaFormatado("valor_unitario", ColunasImpressao(0), ColunasDadosImpressao(0), grdViewRelatorio, i, True, False, False)
                                ValorColunas(1) = RetornaValorColunaFormatado("quantidade", ColunasImpressao(1), ColunasDadosImpressao(1), grdViewRelatorio, i, False, True, False)
                                ValorColunas(2) = RetornaValorColunaFormatado("unidade_venda", ColunasImpressao(2), ColunasDadosImpressao(2), grdViewRelatorio, i, False, True, False)
                                ValorColunas(3) = RetornaValorColunaFormatado("total", ColunasImpressao(3), ColunasDadosImpressao(3), grdViewRelatorio, i, True, False, False)

                                TotalDoProduto = ValorColunas(3)

                            ' Atendente Agrupado puts nome_atendente in the first column. The
                            ' header is 9 + 15 + 19 + 5 = 48.
                            Case "Atendente Agrupado"
                                QuantidadeColunasImpresso = 2
                                MostraSubTotalPeloNivelAnterior = False
                                AgrupaDados = True

                                ColunasImpressao(0) = 24
                                ColunasImpressao(1) = 24

                                ColunasDadosImpressao(0) = 23
                                ColunasDadosImpressao(1) = 23

                                ColunasImpressaoAnterior(0) = ColunasImpressao(0) - Len(Mid("Atendente", 1, ColunasDadosImpressao(0)))
                                ColunasImpressaoAnterior(1) = ColunasImpressao(1) - Len(Mid("Total", 1, ColunasDadosImpressao(1)))

                                DescricaoColunaAnterior = "Atendente" + Space(ColunasImpressaoAnterior(0)) + Space(ColunasImpressaoAnterior(1)) + "Total" + vbNewLine

                                ValorColunas(0) = RetornaValorColunaFormatado("nome_atendente", ColunasImpressao(0), ColunasDadosImpressao(0), grdViewRelatorio, i, False, False, False)
                                ValorColunas(1) = RetornaValorColunaFormatado("total", ColunasImpressao(1), ColunasDadosImpressao(1), grdViewRelatorio, i, True, False, False)

                                TotalDoProduto = ValorColunas(1)

                            ' Produtos Fracionados prints its header once and a rule after each
                            ' row. Like Listagem Abc, it prints no group headings or subtotals.
                            Case "Produtos Fracionados"
                                AgrupaDados = True
                                MostraSubTotalPeloNivelAnterior = False
                                MostraTotalItem = True

                                ' The value 5 selects the five-value branch of the print step
                                ' below. With 4, the total held in index 4 would not be printed.
                                QuantidadeColunasImpresso = 5

                                ' Five columns for fractional products, still adding up to 48: 11
                                ' + 11 + 7 + 7 + 12. The extra column prints "contador" under the
                                ' "QtPass" label, padded 7 - 6 = 1.
                                ColunasImpressao(0) = 11
                                ColunasImpressao(1) = 11
                                ColunasImpressao(2) = 7
                                ColunasImpressao(3) = 7
                                ' The total column shrinks from 19 to 12 to make room for the
                                ' QtPass column.
                                ColunasImpressao(4) = 12

                                ColunasDadosImpressao(0) = 10
                                ColunasDadosImpressao(1) = 11
                                ColunasDadosImpressao(2) = 6
                                ColunasDadosImpressao(3) = 6
                                ColunasDadosImpressao(4) = 11

                                ColunasImpressaoAnterior(0) = ColunasImpressao(0) - Len(Mid("V.Unitário", 1, ColunasDadosImpressao(0)))
                                ColunasImpressaoAnterior(1) = ColunasImpressao(1) - Len(Mid("Qtd", 1, ColunasDadosImpressao(1)))
                                ColunasImpressaoAnterior(2) = ColunasImpressao(2) - Len(Mid("Und", 1, ColunasDadosImpressao(2)))
                                ' "QtPass" is six characters, exactly its data width, so Mid
                                ' leaves it whole and the padding is 7 - 6 = 1.
                                ColunasImpressaoAnterior(3) = ColunasImpressao(3) - Len(Mid("QtPass", 1, ColunasDadosImpressao(3)))
                                ColunasImpressaoAnterior(4) = ColunasImpressao(4) - Len(Mid("Líquido", 1, ColunasDadosImpressao(4)))

                                ' The header adds up to 1 + 10 + 8 + 3 + 4 + 3 + 1 + 6 + 5 + 7 =
                                ' 48, where the last padding is 12 - 7 = 5.
                                DescricaoColunaAnterior = Space(ColunasImpressaoAnterior(0)) + "V.Unitátio" +
                                                          Space(ColunasImpressaoAnterior(1)) + "Qtd" +
                                                          Space(ColunasImpressaoAnterior(2)) + "Und" +
                                                          Space(ColunasImpressaoAnterior(3)) + "QtPass" +
                                                          Space(ColunasImpressaoAnterior(4)) + "Líquido" + vbNewLine

                                DescricaoProdutoAnterior = "<n>" & grdViewRelatorio.GetRowCellValue(i, "descricao_produto").ToString & "</n>" + vbNewLine

                                ValorColunas(0) = RetornaValorColunaFormatado("valor_unitario", ColunasImpressao(0), ColunasDadosImpressao(0), grdViewRelatorio, i, True, False, False)
                                ValorColunas(1) = RetornaValorColunaFormatado("quantidade", ColunasImpressao(1), ColunasDadosImpressao(1), grdViewRelatorio, i, False, True, False)
                                ValorColunas(2) = RetornaValorColunaFormatado("unidade_venda", ColunasImpressao(2), ColunasDadosImpressao(2), grdViewRelatorio, i, False, True, False)
                                ' contador is passed the same flags as quantity and unit, with
                                ' True in the second position.
                                ValorColunas(3) = RetornaValorColunaFormatado("contador", ColunasImpressao(3), ColunasDadosImpressao(3), grdViewRelatorio, i, False, True, False)
                                ' In this layout "total" fills index 4 and feeds TotalDoProduto,
                                ' using the narrower 12/11 widths.
                                ValorColunas(4) = RetornaValorColunaFormatado("total", ColunasImpressao(4), ColunasDadosImpressao(4), grdViewRelatorio, i, True, False, False)

                                ' Here the total is the fifth column, so the product total comes
                                ' from index 4.
                                TotalDoProduto = ValorColunas(4)

                            ' Cliente Listagem uses the shared four-column body.
                            Case "Cliente Listagem"
                                AgrupaDados = True
                                MostraSubTotalPeloNivelAnterior = True
                                MostraTotalItem = True

                                ColunasImpressaoAnterior(0) = ColunasImpressao(0) - Len(Mid("V.Unitário", 1, ColunasDadosImpressao(0)))
                                ColunasImpressaoAnterior(1) = ColunasImpressao(1) - Len(Mid("Qtd", 1, ColunasDadosImpressao(1)))
                                ColunasImpressaoAnterior(2) = ColunasImpressao(2) - Len(Mid("Und", 1, ColunasDadosImpressao(2)))
                                ColunasImpressaoAnterior(3) = ColunasImpressao(3) - Len(Mid("Líquido", 1, ColunasDadosImpressao(3)))

                                DescricaoColunaAnterior = Space(ColunasImpressaoAnterior(0)) + "V.Unitátio" +
                                                        Space(ColunasImpressaoAnterior(1)) + "Qtd" +
                                                        Space(ColunasImpressaoAnterior(2)) + "Und" +
                                                        Space(ColunasImpressaoAnterior(3)) + "Líquido" + vbNewLine

                                DescricaoProdutoAnterior = "<n>" & grdViewRelatorio.GetRowCellValue(i, "descricao_produto").ToString & "</n>" + vbNewLine

                                ValorColunas(0) = RetornaValorColunaFormatado("valor_unitario", ColunasImpressao(0), ColunasDadosImpressao(0), grdViewRelatorio, i, True, False, False)
                                ValorColunas(1) = RetornaValorColunaFormatado("quantidade", ColunasImpressao(1), ColunasDadosImpressao(1), grdViewRelatorio, i, False, True, False)
                                ValorColunas(2) = RetornaValorColunaFormatado("unidade_venda", ColunasImpressao(2), ColunasDadosImpressao(2), grdViewRelatorio, i, False, True, False)
                                ValorColunas(3) = RetornaValorColunaFormatado("total", ColunasImpressao(3), ColunasDadosImpressao(3), grdViewRelatorio, i, True, False, False)

                                TotalDoProduto = ValorColunas(3)

                            ' Cliente Agrupado puts nomeClienteComCodigo in the first column. The
                            ' header is 7 + 17 + 19 + 5 = 48.
                            Case "Cliente Agrupado"
                                QuantidadeColunasImpresso = 2
                                MostraSubTotalPeloNivelAnterior = False
                                AgrupaDados = True

                                ColunasImpressao(0) = 24
                                ColunasImpressao(1) = 24

                                ColunasDadosImpressao(0) = 23
                                ColunasDadosImpressao(1) = 23

                                ColunasImpressaoAnterior(0) = ColunasImpressao(0) - Len(Mid("Cliente", 1, ColunasDadosImpressao(0)))
                                ColunasImpressaoAnterior(1) = ColunasImpressao(1) - Len(Mid("Total", 1, ColunasDadosImpressao(1)))

                                DescricaoColunaAnterior = "Cliente" + Space(ColunasImpressaoAnterior(0)) + Space(ColunasImpressaoAnterior(1)) + "Total" + vbNewLine

                                ValorColunas(0) = RetornaValorColunaFormatado("nomeClienteComCodigo", ColunasImpressao(0), ColunasDadosImpressao(0), grdViewRelatorio, i, False, False, False)
                                ValorColunas(1) = RetornaValorColunaFormatado("total", ColunasImpressao(1), ColunasDadosImpressao(1), grdViewRelatorio, i, True, False, False)

                                TotalDoProduto = ValorColunas(1)
                        End Select

                        ' The column header is printed once, before the first group heading.
                        ' NumeroLinhaImpresso serves only as that guard.
                        If AgrupaDados Then
                            ' The counter rises right after this, so the header goes out on the
                            ' first data row only: straight after the report heading and before
                            ' any group heading.
                            If NumeroLinhaImpresso <= 0 Then
                                TextoImpressao &= DescricaoColunaAnterior
                                ' A blank line separates the column header from whatever follows
                                ' it.
                                TextoImpressao &= vbNewLine
                                NumeroLinhaImpresso += 1
                            End If
                        End If

                        ' Everything in this block runs only for layouts that set the break flag;
                        ' every other layout goes straight to the row body.
                        If MostraSubTotalPeloNivelAnterior Then
                            ' Breaks are found only by comparing with the previous data row. The
                            ' grid must therefore be sorted by group and then subgroup. If a group
                            ' is split across the sort order, it gets a second heading and its
                            ' totals are printed in pieces.
                            If GrupoAnterior <> ObterGrupoESubgrupoNaGrid(grdViewRelatorio, i).Item("NomeGrupo") Then
                                ' Rows with an empty group name never start a new group; they are
                                ' printed and totalled under the last heading.
                                If ObterGrupoESubgrupoNaGrid(grdViewRelatorio, i).Item("NomeGrupo") <> "" Then
                                    ' Each lookup calls ObterGrupoESubgrupoNaGrid again with the
                                    ' same row handle, so these comparisons and assignments rely
                                    ' on every call returning the same values for that row.
                                    ' GrupoAnterior is updated before the old group is closed, but
                                    ' the closing lines print only totals, not the name, so this
                                    ' order does not change the output.
                                    GrupoAnterior = ObterGrupoESubgrupoNaGrid(grdViewRelatorio, i).Item("NomeGrupo")
                                    ' The level is stored as the lookup returns it and is read
                                    ' only by the closing block after the loop.
                                    NivelDoGrupoAnterior = ObterGrupoESubgrupoNaGrid(grdViewRelatorio, i).Item("NivelGrupo")

                                    ' Closes the previous group before the new heading is printed:
                                    ' first its subgroup total, then its group total. Both values
                                    ' are read before TotalDoGrupo is cleared below and before
                                    ' this row's total is added.
                                    If ObterGrupoESubgrupoNaGrid(grdViewRelatorio, i).Item("HandleGrupo") <> -1 And ObterGrupoESubgrupoNaGrid(grdViewRelatorio, i).Item("HandleGrupo") <> 0 Then
                                        TextoImpressao &= vbNewLine

                                        TextoImpressao &= "</linha_simples>" & vbNewLine

                                        ' The gap between label and amount comes from
                                        ' ObterEspacamentoEsquerdaCaixaAlta, which receives the
                                        ' same label and formatted amount that are printed after
                                        ' it. A change to either text must be made in both places,
                                        ' or the gap and the printed text will disagree. Space
                                        ' throws if the returned count is negative.
                                        TextoImpressao &= "<n>Total Subgrupo" &
                                                       Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Subgrupo", utilitarios.FormataMoedaBrasil(TotalDoSubGrupo, True, 2), False, False)) &
                                                       utilitarios.FormataMoedaBrasil(TotalDoSubGrupo, True, 2) & "</n>" & vbNewLine

                                        TextoImpressao &= "</linha_simples>" & vbNewLine

                                        TextoImpressao &= vbNewLine

                                        TextoImpressao &= "</linha_dupla>" & vbNewLine
                                        ' Same spacing rule as the subtotal line, here applied to
                                        ' TotalDoGrupo. FormataMoedaBrasil is called with True and
                                        ' 2, as for every amount in this report.
                                        TextoImpressao &= "<n>Total Grupo" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Grupo", utilitarios.FormataMoedaBrasil(TotalDoGrupo, True, 2), False, False)) & utilitarios.FormataMoedaBrasil(TotalDoGrupo, True, 2) & "</n>" & vbNewLine
                                        TextoImpressao &= "</linha_dupla>" & vbNewLine

                                        TextoImpressao &= vbNewLine
                                    End If

                                    ' For a level-0 group whose subgroup handle is neither -1 nor
                                    ' 0, the running subtotal is printed under the "Total Grupo"
                                    ' label and then cleared. The subgroup check below then starts
                                    ' from zero.
                                    If ObterGrupoESubgrupoNaGrid(grdViewRelatorio, i).Item("NivelGrupo") = 0 Then
                                        If ObterGrupoESubgrupoNaGrid(grdViewRelatorio, i).Item("HandleSubgrupo") <> -1 And ObterGrupoESubgrupoNaGrid(grdViewRelatorio, i).Item("HandleSubgrupo") <> 0 Then
                                            TextoImpressao &= "</linha_simples>" & vbNewLine
                                            ' When both handle checks pass on the same row, this
                                            ' line follows the close printed just above. The
                                            ' receipt then shows the old group's two totals and
                                            ' this extra "Total Grupo" line before the new
                                            ' heading.
                                            TextoImpressao &= "<n>Total Grupo" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Grupo", utilitarios.FormataMoedaBrasil(TotalDoSubGrupo, True, 2), False, False)) & utilitarios.FormataMoedaBrasil(TotalDoSubGrupo, True, 2) & "</n>" & vbNewLine
                                            TextoImpressao &= "</linha_simples>" & vbNewLine
                                            TextoImpressao &= vbNewLine

                                            ' The new group's first subgroup heading clears it
                                            ' again, so nothing from the old group reaches the new
                                            ' subtotal.
                                            TotalDoSubGrupo = 0
                                        End If

                                    End If

                                    ' The new group's name goes out wrapped in <e>, between two
                                    ' double-rule tags, after any closing totals of the old group.
                                    TextoImpressao &= "</linha_dupla>" & vbNewLine
                                    TextoImpressao &= "<e>" & GrupoAnterior & "</e>" & vbNewLine
                                    TextoImpressao &= "</linha_dupla>" & vbNewLine

                                    ' Clearing SubgrupoDiferente tells the subgroup block below
                                    ' that the group break already closed the previous subtotal,
                                    ' so that subtotal is not printed a second time.
                                    TotalDoGrupo = 0
                                    SubgrupoDiferente = False
                                End If
                            Else
                                ' The group is the same as on the previous row, so a subgroup
                                ' change on this row has to print the closing subtotal itself.
                                SubgrupoDiferente = True
                            End If

                            ' This runs after the group check, so a new subgroup heading always
                            ' follows its group heading in the output.
                            If SubgrupoAnterior <> ObterGrupoESubgrupoNaGrid(grdViewRelatorio, i).Item("NomeSubgrupo") Then
                                ' The same rule as for groups applies: an empty subgroup name
                                ' opens no heading, and the row is totalled under the open
                                ' subgroup. SubgrupoAnterior is not cleared when the group
                                ' changes. So if a new group starts with a subgroup named like the
                                ' last one, no subgroup heading prints for it and this block does
                                ' not reset its subtotal.
                                If ObterGrupoESubgrupoNaGrid(grdViewRelatorio, i).Item("NomeSubgrupo") <> "" Then
                                    SubgrupoAnterior = ObterGrupoESubgrupoNaGrid(grdViewRelatorio, i).Item("NomeSubgrupo")

                                    ' The closing subtotal is printed only inside the same group,
                                    ' and only when the subgroup handle is neither -2 nor 0. The
                                    ' heading and the reset below happen either way.
                                    If ObterGrupoESubgrupoNaGrid(grdViewRelatorio, i).Item("HandleSubgrupo") <> -2 And ObterGrupoESubgrupoNaGrid(grdViewRelatorio, i).Item("HandleSubgrupo") <> 0 Then
                                        ' Example, assuming the handle check passes: rows in group
                                        ' A with subgroups X, X, Y. On the third row the group is
                                        ' unchanged, so the flag is True, and "Total Subgrupo"
                                        ' prints the sum of the two X rows before the Y heading.
                                        ' Had that row opened group B instead, the flag would be
                                        ' False here.
                                        If SubgrupoDiferente Then
                                            TextoImpressao &= "</linha_simples>" & vbNewLine
                                            TextoImpressao &= "<n>Total Subgrupo" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Subgrupo", utilitarios.FormataMoedaBrasil(TotalDoSubGrupo, True, 2), False, False)) & utilitarios.FormataMoedaBrasil(TotalDoSubGrupo, True, 2) & "</n>" & vbNewLine
                                            TextoImpressao &= "</linha_simples>" & vbNewLine
                                        End If
                                    End If

                                    ' The subgroup heading is set off by a blank line and indented
                                    ' two spaces. When group and subgroup both change on the same
                                    ' row, it lands below the group heading.
                                    TextoImpressao &= vbNewLine
                                    TextoImpressao &= Space(2) & "<e>" & SubgrupoAnterior & "</e>" & vbNewLine

                                    ' Cleared after the heading, so the subtotal collects from
                                    ' this row onward.
                                    TotalDoSubGrupo = 0
                                End If
                            End If
                        End If

                        ' Without grouping, the header is repeated above every row.
                        If Not AgrupaDados Then
                            ' Every case sets AgrupaDados, so this branch runs only for an
                            ' unmatched selection. DescricaoColunaAnterior is then empty, and each
                            ' row adds one blank line here.
                            TextoImpressao &= DescricaoColunaAnterior
                            TextoImpressao &= vbNewLine

                        End If

                        ' Agrupado cases never set DescricaoProdutoAnterior, so it stays empty and
                        ' only the value line is printed. Listagem cases put the product name on
                        ' its own line above the values.
                        TextoImpressao &= DescricaoProdutoAnterior

                        ' The values 2, 4 and 5 come from the cases above, and the value stays as
                        ' the last case left it. A value outside 1 to 5 would add no value line
                        ' for the row.
                        Select Case QuantidadeColunasImpresso
                            Case 1
                                TextoImpressao &= ValorColunas(0) & vbNewLine
                            Case 2
                                ' The two-column layouts print the label column and then the
                                ' total, one line per row.
                                TextoImpressao &= ValorColunas(0)
                                TextoImpressao &= ValorColunas(1) & vbNewLine
                            Case 3
                                TextoImpressao &= ValorColunas(0)
                                TextoImpressao &= ValorColunas(1)
                                TextoImpressao &= ValorColunas(2) & vbNewLine
                            Case 4
                                ' The default four-column line: unit price, quantity, unit and net
                                ' total.
                                TextoImpressao &= ValorColunas(0)
                                TextoImpressao &= ValorColunas(1)
                                TextoImpressao &= ValorColunas(2)
                                TextoImpressao &= ValorColunas(3) & vbNewLine
                            Case 5
                                ' The five-column line used by Produtos Fracionados, with contador
                                ' between unit and total.
                                TextoImpressao &= ValorColunas(0)
                                TextoImpressao &= ValorColunas(1)
                                TextoImpressao &= ValorColunas(2)
                                TextoImpressao &= ValorColunas(3)
                                TextoImpressao &= ValorColunas(4) & vbNewLine
                        End Select

                        ' Once a Listagem case sets this flag, it is never cleared, so every row
                        ' ends with a single rule and a blank line.
                        If MostraTotalItem Then
                            TextoImpressao &= "</linha_simples>" & vbNewLine
                            TextoImpressao &= vbNewLine
                        End If

                        ' Totals are added only after the row has been printed. A group or
                        ' subgroup break found at the top of the next row therefore still sees
                        ' totals that cover only the rows before it. Moving these three lines
                        ' above the break checks would count the first row of a new group in the
                        ' old group's total.
                        TotalDoGrupo += TotalDoProduto
                        ' The subtotal is added even for rows whose subgroup name is empty, so
                        ' those rows count toward the subgroup heading that is still open.
                        TotalDoSubGrupo += TotalDoProduto
                        ' TotalGeral sums every data row whatever the layout or grouping, and only
                        ' the Total Geral line prints it.
                        TotalGeral += TotalDoProduto
                    End If
                Next

                ' The last group has no following row to trigger its closing totals, so they are
                ' printed here. NivelDoGrupoAnterior holds the level of the last non-empty group
                ' heading. Level 1 closes both subgroup and group; any other level prints one line
                ' built from TotalDoSubGrupo.
                If MostraSubTotalPeloNivelAnterior Then
                    ' Level 1 closes with the subgroup total and then the group total in double
                    ' rules, the same pair that is printed at a group break inside the loop.
                    If NivelDoGrupoAnterior = 1 Then
                        TextoImpressao &= vbNewLine
                        TextoImpressao &= "</linha_simples>" & vbNewLine
                        ' This uses the same spacing call as the subtotal lines in the loop, so
                        ' the last subgroup's total is laid out like the earlier ones.
                        TextoImpressao &= "<n>Total Subgrupo" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Subgrupo", utilitarios.FormataMoedaBrasil(TotalDoSubGrupo, True, 2), False, False)) & utilitarios.FormataMoedaBrasil(TotalDoSubGrupo, True, 2) & "</n>" & vbNewLine
                        TextoImpressao &= "</linha_simples>" & vbNewLine

                        TextoImpressao &= vbNewLine

                        TextoImpressao &= "</linha_dupla>" & vbNewLine
                        ' TotalDoGrupo here covers the rows since the last group heading, because
                        ' the last row's total was already added at the bottom of the loop.
                        TextoImpressao &= "<n>Total Grupo" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Grupo", utilitarios.FormataMoedaBrasil(TotalDoGrupo, True, 2), False, False)) & utilitarios.FormataMoedaBrasil(TotalDoGrupo, True, 2) & "</n>" & vbNewLine
                        TextoImpressao &= "</linha_dupla>" & vbNewLine
                        TextoImpressao &= vbNewLine

                    Else
                        ' Besides level 0, a report in which no group heading ever opened also
                        ' lands here. TotalDoSubGrupo then covers every row since the last
                        ' subgroup heading, or since the start if none was printed.
                        TextoImpressao &= vbNewLine
                        TextoImpressao &= "</linha_simples>" & vbNewLine
                        TextoImpressao &= "<n>Total Grupo" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Grupo", utilitarios.FormataMoedaBrasil(TotalDoSubGrupo, True, 2), False, False)) & utilitarios.FormataMoedaBrasil(TotalDoSubGrupo, True, 2) & "</n>" & vbNewLine
                        TextoImpressao &= "</linha_simples>" & vbNewLine
                        TextoImpressao &= vbNewLine

                    End If
                End If

                ' The grand total follows any closing group lines after a blank line. Only this
                ' spacing call passes True as its third argument, and only here is the amount
                ' alone, rather than the whole line, wrapped in <e>.
                TextoImpressao &= vbNewLine
                TextoImpressao &= "<n>Total Geral</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Geral", utilitarios.FormataMoedaBrasil(TotalGeral, True, 2), True, False)) & "<e>" & utilitarios.FormataMoedaBrasil(TotalGeral, True, 2) & "</e>" & vbNewLine
                TextoImpressao &= "</linha_simples>" & vbNewLine
                ' The receipt ends with utilitarios.VersaoSistemaCompleto in <n> tags, below a
                ' simple rule.
                TextoImpressao &= "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbNewLine

                ' A new list replaces any earlier content, so only this report is sent.
                vendasFuncoes.Impressao.Conteudo = New System.Collections.Generic.List(Of TorvaBex.cls_impressao)
                ' The whole receipt is added as one cls_impressao item built from the finished
                ' text, so the printer call receives it in one piece.
                vendasFuncoes.Impressao.Conteudo.Add(New TorvaBex.cls_impressao(TextoImpressao))

                ' Printing happens only after every row has been read, and an exception anywhere
                ' above skips it.
                vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, CType(0, TorvaBex.VesaoSistemaEnum), "", 0)
            Catch ex As Exception
                ' Logs the exception. Nothing is retried, and the receipt text is discarded with
                ' the method's locals.
                funcoesLocais.GravaErroGeral(ex, True)
            End Try
        Catch ex As Exception
            ' Reached only if logging in the inner handler throws; it logs that second exception
            ' in the same way.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
End Class
