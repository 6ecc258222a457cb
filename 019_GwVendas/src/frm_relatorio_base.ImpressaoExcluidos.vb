' Builds one text print job from the rows of grdViewRelatorio and sends it to the non-fiscal
' printer, listing excluded items with their exclusion reason, dates, attendant and manager, or
' per-group totals. The variant named in cboSelecaoRelatorio sets the column widths, the header
' line, which fields are read, whether deletion details follow each item and whether group
' headings appear. Group headings and subtotals come from the grid's own grouping: parent row
' handles and levels show when a group or subgroup starts, and running Decimal totals are printed
' and reset at each change. Layout is carried by inline markers such as <n>, <e>, </linha_dupla>
' and </linha_simples>, passed unchanged to vendasFuncoes.Impressao in a single piece at the end.
Imports TorvaBex
Imports Newtonsoft.Json
Imports GwValetDLL

Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Works in three stages on one growing string. First comes the heading from
    ''' GeraCabecalhoRelatorio. Then one block per grid data row, with group headings and subtotals
    ''' inserted wherever the grouping value changes. Last come the closing subtotals, the grand
    ''' total and the system version. It takes no arguments and reads the current grid view and
    ''' combo text, so the grid must already be filled, and grouped as the chosen variant expects,
    ''' before it is called.
    ''' </summary>
    Public Sub GerarImpressaoProdutosExcluidos()
        ' Any exception from formatting, conversion or printing ends in the Catch, and because
        ' printing is the last step, a failure leaves nothing printed.
        Try
            Dim strImpressao As String = GeraCabecalhoRelatorio("Produtos Excluidos", True)

            ' A non-positive base width falls back to 48 columns, while a positive width set
            ' elsewhere is kept.
            If impressor.QtdColunasBase <= 0 Then
                impressor.QtdColunasBase = 48
            End If
            ' The closing-line width is always forced to 48, matching every layout below, whose
            ' column widths each add up to 48 (18+8+4+18, 16×3, 24×2).
            impressor.Fechamento.QtdColunasImpressora = 48

            Dim strProduto As String = ""
            ' Header text built by the selected variant. It stays empty for the two Grupo e
            ' SubGrupo Agrupado variants, which never assign it.
            Dim strCabecalho As String = ""

            ' When True, group headings and subtotals are printed from the grid grouping. Variants
            ' that never assign it keep this default False.
            Dim listarProdutos As Boolean = False
            Dim linhaClienteAtual As Integer = 0
            Dim linhaPai As Integer = 0
            ' valorPai holds the last outer group value printed and valorAvo the last inner one.
            ' Comparing each row's group values against them is how a new group or subgroup is
            ' detected, and both start empty.
            Dim valorPai As String = ""
            Dim valorAvo As String = ""
            ' Only reassigned when the parent is a group row, so otherwise it keeps the previous
            ' row's level. Its value after the loop decides which closing totals are printed.
            Dim nivelPai As Integer = 0
            ' Set when the outer group did not change on this row, so a subgroup change must print
            ' the previous subgroup's total itself. When the outer group changed, that total was
            ' already printed together with the group total.
            Dim descontarTotalSubgrupo As Boolean = False
            ' The three totals receive the same tempTotal for each printed row but reset at
            ' different points: the subgroup total (or single-level group) on its change, the
            ' group total on an outer change, the grand total never. With single-level grouping,
            ' TotalSubgrupo acts as the group total.
            Dim TotalSubgrupo As Decimal = 0
            Dim TotalGrupo As Decimal = 0
            Dim TotalGeral As Decimal = 0
            ' Five slots (indexes 0 to 4), of which at most four are used. Tamanho is each
            ' column's width, QtdColunas the limit passed to the formatter, and LenAcumulado the
            ' padding between header labels.
            Dim Tamanho(4) As Integer
            Dim Esp(4) As Integer
            Dim LenAcumulado(4) As Integer

            Dim Valor(4) As String
            Dim QtdColunas(4) As Integer
            Dim listarProdutosExcluidos As Boolean = False
            ' Defaults to 4. The four-column variants rely on this default because they never
            ' assign it.
            Dim TotalColunas As Integer = 4
            ' Product description printed on its own line above the values. Only the four-column
            ' variants assign it; the others leave it empty.
            Dim linhaAdicionalPesquisa As String = ""

            ' This row's amount, taken from the formatted total column. It is added to the totals
            ' only if the row is printed.
            Dim tempTotal As Decimal = 0
            ' exibeCabecalho switches the header from once per item to once at the top, and
            ' qtdCabecalho limits that top header to its first occurrence.
            Dim exibeCabecalho As Boolean = False

            Dim qtdCabecalho As Integer = 0

            ' Visits row handles 0 to RowCount - 1. Group headings are decided before the DataRow
            ' check, so a row without a DataRow can still emit headings while adding nothing to
            ' the totals.
            For linha = 0 To grdViewRelatorio.RowCount - 1
                ' The variant is re-evaluated on every row, but the combo text does not change
                ' during the loop, so all rows share one layout. Text matching no Case leaves
                ' Valor unset, so rows print blank and add 0 to the totals.
                Select Case cboSelecaoRelatorio.Text
                    Case "Excluídos Listagem"

                        ' Listagem variants print the deletion details block under each item;
                        ' Agrupado variants do not.
                        listarProdutosExcluidos = True

                        Tamanho(0) = 18
                        Tamanho(1) = 8
                        Tamanho(2) = 4
                        Tamanho(3) = 18

                        QtdColunas(0) = 17
                        QtdColunas(1) = 7
                        QtdColunas(2) = 3
                        QtdColunas(3) = 17

                        ' Padding is the column width minus the label's length after truncation to
                        ' the formatter limit. 'V.Unitario' gives 18 − 10 = 8, 'Qtd' 8 − 3 = 5,
                        ' 'Und' 4 − 3 = 1 and 'Total' 18 − 5 = 13.
                        LenAcumulado(0) = Tamanho(0) - Len(Mid("V.Unitario", 1, QtdColunas(0)))
                        LenAcumulado(1) = Tamanho(1) - Len(Mid("Qtd", 1, QtdColunas(1)))
                        LenAcumulado(2) = Tamanho(2) - Len(Mid("Und", 1, QtdColunas(2)))
                        LenAcumulado(3) = Tamanho(3) - Len(Mid("Total", 1, QtdColunas(3)))

                        ' The first label is left-aligned in its 18 cells, and the other three are
                        ' right-aligned by placing their padding in front. This gives 10 + 8 + 5 +
                        ' 3 + 1 + 3 + 13 + 5 = 48 characters. 'V.Unitario' and 'V.Unitário' have
                        ' the same length, so the padding still fits.
                        strCabecalho = "V.Unitário" & Space(LenAcumulado(0)) & Space(LenAcumulado(1)) & "Qtd" & Space(LenAcumulado(2)) & "Und" & Space(LenAcumulado(3)) & "Total" & vbNewLine

                        ' Values are later joined with no separator, so the columns line up with
                        ' the header only if each formatted value fills its own width.
                        Valor(0) = RetornaValorColunaFormatado("valor_unitario", Tamanho(0), QtdColunas(0), grdViewRelatorio, linha, True, True, False)
                        Valor(1) = RetornaValorColunaFormatado("quantidade", Tamanho(1), QtdColunas(1), grdViewRelatorio, linha, False, False, False)
                        Valor(2) = RetornaValorColunaFormatado("unidade_venda", Tamanho(2), QtdColunas(2), grdViewRelatorio, linha, False, False, False)
                        Valor(3) = RetornaValorColunaFormatado("total", Tamanho(3), QtdColunas(3), grdViewRelatorio, linha, True, False, False)

                        ' Widths 0 and 0 are passed for the description, which is printed between
                        ' <n> markers on its own line rather than inside a column.
                        linhaAdicionalPesquisa = "<n>" & RetornaValorColunaFormatado("descricao_produto", 0, 0, grdViewRelatorio, linha, False, False, False) & "</n>" & vbNewLine
                        ' tempTotal is a Decimal, so the formatted text is converted implicitly.
                        ' Text that does not convert throws and ends in the Catch.
                        tempTotal = Valor(3)

                    ' Same widths and fields as Excluídos Listagem, but the header is printed once
                    ' at the top and no deletion details follow. Quantity and unit pass True as
                    ' the second flag here.
                    Case "Excluídos Agrupado"
                        listarProdutosExcluidos = False
                        exibeCabecalho = True
                        Tamanho(0) = 18
                        Tamanho(1) = 8
                        Tamanho(2) = 4
                        Tamanho(3) = 18

                        QtdColunas(0) = 17
                        QtdColunas(1) = 7
                        QtdColunas(2) = 3
                        QtdColunas(3) = 17

                        LenAcumulado(0) = Tamanho(0) - Len(Mid("V.Unitário", 1, QtdColunas(0)))
                        LenAcumulado(1) = Tamanho(1) - Len(Mid("Qtd", 1, QtdColunas(1)))
                        LenAcumulado(2) = Tamanho(2) - Len(Mid("Und", 1, QtdColunas(2)))
                        LenAcumulado(3) = Tamanho(3) - Len(Mid("Total", 1, QtdColunas(3)))

                        strCabecalho = "V.Unitário" & Space(LenAcumulado(0)) & Space(LenAcumulado(1)) & "Qtd" & Space(LenAcumulado(2)) & "Und" & Space(LenAcumulado(3)) & "Total" & vbNewLine

                        Valor(0) = RetornaValorColunaFormatado("valor_unitario", Tamanho(0), QtdColunas(0), grdViewRelatorio, linha, True, True, False)
                        Valor(1) = RetornaValorColunaFormatado("quantidade", Tamanho(1), QtdColunas(1), grdViewRelatorio, linha, False, True, False)
                        Valor(2) = RetornaValorColunaFormatado("unidade_venda", Tamanho(2), QtdColunas(2), grdViewRelatorio, linha, False, True, False)
                        Valor(3) = RetornaValorColunaFormatado("total", Tamanho(3), QtdColunas(3), grdViewRelatorio, linha, True, False, False)

                        linhaAdicionalPesquisa = "<n>" & RetornaValorColunaFormatado("descricao_produto", 0, 0, grdViewRelatorio, linha, False, False, False) & "</n>" & vbNewLine
                        tempTotal = Valor(3)

                    Case "Excluídos Por Grupo e SubGrupo Agrupado"
                        ' Two 24-wide columns: subgroup name and total. No header is built and
                        ' exibeCabecalho stays False, so the empty strCabecalho is what is
                        ' appended before each row. Group headings are on.
                        TotalColunas = 2
                        listarProdutosExcluidos = False
                        listarProdutos = True

                        Tamanho(0) = 24
                        Tamanho(1) = 24

                        QtdColunas(0) = 23
                        QtdColunas(1) = 23

                        Valor(0) = RetornaValorColunaFormatado("subgrupo", Tamanho(0), QtdColunas(0), grdViewRelatorio, linha, False, False, False)
                        Valor(1) = RetornaValorColunaFormatado("total", Tamanho(1), QtdColunas(1), grdViewRelatorio, linha, True, False, False)

                        tempTotal = Valor(1)

                    Case "Excluídos Por Grupo e SubGrupo Listagem"
                        TotalColunas = 3
                        listarProdutosExcluidos = True
                        listarProdutos = True

                        Tamanho(0) = 16
                        Tamanho(1) = 16
                        Tamanho(2) = 16

                        QtdColunas(0) = 15
                        QtdColunas(1) = 15
                        QtdColunas(2) = 15

                        ' 'Descrição' gives 16 − 9 = 7, 'Qtd' 16 − 3 = 13 and 'Total' 16 − 5 = 11.
                        LenAcumulado(0) = Tamanho(0) - Len(Mid("Descrição", 1, QtdColunas(0)))
                        LenAcumulado(1) = Tamanho(1) - Len(Mid("Qtd", 1, QtdColunas(1)))
                        LenAcumulado(2) = Tamanho(2) - Len(Mid("Total", 1, QtdColunas(2)))

                        ' 'Qtd' sits at the start of its column and only 'Total' is right-aligned:
                        ' 9 + 7 + 3 + 13 + 11 + 5 = 48.
                        strCabecalho = "Descrição" & Space(LenAcumulado(0)) & "Qtd" & Space(LenAcumulado(1)) & Space(LenAcumulado(2)) & "Total" & vbNewLine

                        Valor(0) = RetornaValorColunaFormatado("descricao_produto", Tamanho(0), QtdColunas(0), grdViewRelatorio, linha, False, False, False)
                        Valor(1) = RetornaValorColunaFormatado("quantidade", Tamanho(1), QtdColunas(1), grdViewRelatorio, linha, False, False, False)
                        Valor(2) = RetornaValorColunaFormatado("total", Tamanho(2), QtdColunas(2), grdViewRelatorio, linha, True, False, False)

                        tempTotal = Valor(2)

                    ' Same three-column layout and details as the Grupo e SubGrupo Listagem
                    ' variant. The headings come from however the grid is grouped.
                    Case "Excluídos Por Módulo Listagem"
                        TotalColunas = 3
                        listarProdutosExcluidos = True
                        listarProdutos = True

                        Tamanho(0) = 16
                        Tamanho(1) = 16
                        Tamanho(2) = 16

                        QtdColunas(0) = 15
                        QtdColunas(1) = 15
                        QtdColunas(2) = 15

                        LenAcumulado(0) = Tamanho(0) - Len(Mid("Descrição", 1, QtdColunas(0)))
                        LenAcumulado(1) = Tamanho(1) - Len(Mid("Qtd", 1, QtdColunas(1)))
                        LenAcumulado(2) = Tamanho(2) - Len(Mid("Total", 1, QtdColunas(2)))

                        strCabecalho = "Descrição" & Space(LenAcumulado(0)) & "Qtd" & Space(LenAcumulado(1)) & Space(LenAcumulado(2)) & "Total" & vbNewLine

                        Valor(0) = RetornaValorColunaFormatado("descricao_produto", Tamanho(0), QtdColunas(0), grdViewRelatorio, linha, False, False, False)
                        Valor(1) = RetornaValorColunaFormatado("quantidade", Tamanho(1), QtdColunas(1), grdViewRelatorio, linha, False, False, False)
                        Valor(2) = RetornaValorColunaFormatado("total", Tamanho(2), QtdColunas(2), grdViewRelatorio, linha, True, False, False)

                        tempTotal = Valor(2)

                    ' listarProdutos is cleared explicitly, so no group headings or subtotals
                    ' print even if the grid is grouped, and only the grand total closes the
                    ' report.
                    Case "Excluídos Por Módulo Agrupado"
                        listarProdutos = False
                        listarProdutosExcluidos = False
                        TotalColunas = 2
                        exibeCabecalho = True

                        Tamanho(0) = 24
                        Tamanho(1) = 24

                        QtdColunas(0) = 23
                        QtdColunas(1) = 23

                        ' 'Módulo' gives 24 − 6 = 18 and 'Total' 24 − 5 = 19. Both paddings follow
                        ' the first label, which right-aligns the total: 6 + 18 + 19 + 5 = 48.
                        LenAcumulado(0) = Tamanho(0) - Len(Mid("Módulo", 1, QtdColunas(0)))
                        LenAcumulado(1) = Tamanho(1) - Len(Mid("Total", 1, QtdColunas(1)))

                        strCabecalho = "Módulo" & Space(LenAcumulado(0)) & Space(LenAcumulado(1)) & "Total" & vbNewLine

                        Valor(0) = RetornaValorColunaFormatado("modulo", Tamanho(0), QtdColunas(0), grdViewRelatorio, linha, False, False, False)
                        Valor(1) = RetornaValorColunaFormatado("total", Tamanho(1), QtdColunas(1), grdViewRelatorio, linha, True, False, False)

                        tempTotal = Valor(1)

                    ' Unlike the other four-column variants, this one turns group headings on, so
                    ' the grid grouping adds group lines and subtotals between items.
                    Case "Excluídos Por Período Listagem"

                        listarProdutos = True
                        listarProdutosExcluidos = True
                        Tamanho(0) = 18
                        Tamanho(1) = 8
                        Tamanho(2) = 4
                        Tamanho(3) = 18

                        QtdColunas(0) = 17
                        QtdColunas(1) = 7
                        QtdColunas(2) = 3
                        QtdColunas(3) = 17

                        LenAcumulado(0) = Tamanho(0) - Len(Mid("V.Unitario", 1, QtdColunas(0)))
                        LenAcumulado(1) = Tamanho(1) - Len(Mid("Qtd", 1, QtdColunas(1)))
                        LenAcumulado(2) = Tamanho(2) - Len(Mid("Und", 1, QtdColunas(2)))
                        LenAcumulado(3) = Tamanho(3) - Len(Mid("Total", 1, QtdColunas(3)))

                        strCabecalho = "V.Unitário" & Space(LenAcumulado(0)) & Space(LenAcumulado(1)) & "Qtd" & Space(LenAcumulado(2)) & "Und" & Space(LenAcumulado(3)) & "Total" & vbNewLine

                        Valor(0) = RetornaValorColunaFormatado("valor_unitario", Tamanho(0), QtdColunas(0), grdViewRelatorio, linha, True, True, False)
                        Valor(1) = RetornaValorColunaFormatado("quantidade", Tamanho(1), QtdColunas(1), grdViewRelatorio, linha, False, True, False)
                        Valor(2) = RetornaValorColunaFormatado("unidade_venda", Tamanho(2), QtdColunas(2), grdViewRelatorio, linha, False, True, False)
                        Valor(3) = RetornaValorColunaFormatado("total", Tamanho(3), QtdColunas(3), grdViewRelatorio, linha, True, False, False)

                        linhaAdicionalPesquisa = "<n>" & RetornaValorColunaFormatado("descricao_produto", 0, 0, grdViewRelatorio, linha, False, False, False) & "</n>" & vbNewLine
                        tempTotal = Valor(3)

                    Case "Excluídos Por Período Agrupado"
                        TotalColunas = 2
                        listarProdutosExcluidos = False
                        listarProdutos = False
                        exibeCabecalho = True

                        Tamanho(0) = 24
                        Tamanho(1) = 24

                        QtdColunas(0) = 23
                        QtdColunas(1) = 23

                        ' 'Período' gives 24 − 7 = 17, so 7 + 17 + 19 + 5 = 48.
                        LenAcumulado(0) = Tamanho(0) - Len(Mid("Período", 1, QtdColunas(0)))
                        LenAcumulado(1) = Tamanho(1) - Len(Mid("Total", 1, QtdColunas(1)))

                        strCabecalho = "Período" & Space(LenAcumulado(0)) & Space(LenAcumulado(1)) & "Total" & vbNewLine

                        Valor(0) = RetornaValorColunaFormatado("periodo", Tamanho(0), QtdColunas(0), grdViewRelatorio, linha, False, False, False)
                        Valor(1) = RetornaValorColunaFormatado("total", Tamanho(1), QtdColunas(1), grdViewRelatorio, linha, True, False, False)

                        tempTotal = Valor(1)

                    ' Same four-column layout and details as Excluídos Listagem, with
                    ' listarProdutos cleared explicitly. The quantity and unit flags match the
                    ' Agrupado variants.
                    Case "Desistência de Balcão Listagem"
                        listarProdutos = False
                        listarProdutosExcluidos = True
                        Tamanho(0) = 18
                        Tamanho(1) = 8
                        Tamanho(2) = 4
                        Tamanho(3) = 18

                        QtdColunas(0) = 17
                        QtdColunas(1) = 7
                        QtdColunas(2) = 3
                        QtdColunas(3) = 17

                        LenAcumulado(0) = Tamanho(0) - Len(Mid("V.Unitario", 1, QtdColunas(0)))
                        LenAcumulado(1) = Tamanho(1) - Len(Mid("Qtd", 1, QtdColunas(1)))
                        LenAcumulado(2) = Tamanho(2) - Len(Mid("Und", 1, QtdColunas(2)))
                        LenAcumulado(3) = Tamanho(3) - Len(Mid("Total", 1, QtdColunas(3)))

                        strCabecalho = "V.Unitário" & Space(LenAcumulado(0)) & Space(LenAcumulado(1)) & "Qtd" & Space(LenAcumulado(2)) & "Und" & Space(LenAcumulado(3)) & "Total" & vbNewLine

                        Valor(0) = RetornaValorColunaFormatado("valor_unitario", Tamanho(0), QtdColunas(0), grdViewRelatorio, linha, True, True, False)
                        Valor(1) = RetornaValorColunaFormatado("quantidade", Tamanho(1), QtdColunas(1), grdViewRelatorio, linha, False, True, False)
                        Valor(2) = RetornaValorColunaFormatado("unidade_venda", Tamanho(2), QtdColunas(2), grdViewRelatorio, linha, False, True, False)
                        Valor(3) = RetornaValorColunaFormatado("total", Tamanho(3), QtdColunas(3), grdViewRelatorio, linha, True, False, False)

                        linhaAdicionalPesquisa = "<n>" & RetornaValorColunaFormatado("descricao_produto", 0, 0, grdViewRelatorio, linha, False, False, False) & "</n>" & vbNewLine
                        tempTotal = Valor(3)

                    ' Same as Excluídos Agrupado: header once at the top, no deletion details, no
                    ' group headings.
                    Case "Desistência de Balcão Agrupado"
                        listarProdutos = False
                        listarProdutosExcluidos = False
                        exibeCabecalho = True
                        Tamanho(0) = 18
                        Tamanho(1) = 8
                        Tamanho(2) = 4
                        Tamanho(3) = 18

                        QtdColunas(0) = 17
                        QtdColunas(1) = 7
                        QtdColunas(2) = 3
                        QtdColunas(3) = 17

                        LenAcumulado(0) = Tamanho(0) - Len(Mid("V.Unitário", 1, QtdColunas(0)))
                        LenAcumulado(1) = Tamanho(1) - Len(Mid("Qtd", 1, QtdColunas(1)))
                        LenAcumulado(2) = Tamanho(2) - Len(Mid("Und", 1, QtdColunas(2)))
                        LenAcumulado(3) = Tamanho(3) - Len(Mid("Total", 1, QtdColunas(3)))

                        strCabecalho = "V.Unitário" & Space(LenAcumulado(0)) & Space(LenAcumulado(1)) & "Qtd" & Space(LenAcumulado(2)) & "Und" & Space(LenAcumulado(3)) & "Total" & vbNewLine

                        Valor(0) = RetornaValorColunaFormatado("valor_unitario", Tamanho(0), QtdColunas(0), grdViewRelatorio, linha, True, True, False)
                        Valor(1) = RetornaValorColunaFormatado("quantidade", Tamanho(1), QtdColunas(1), grdViewRelatorio, linha, False, True, False)
                        Valor(2) = RetornaValorColunaFormatado("unidade_venda", Tamanho(2), QtdColunas(2), grdViewRelatorio, linha, False, True, False)
                        Valor(3) = RetornaValorColunaFormatado("total", Tamanho(3), QtdColunas(3), grdViewRelatorio, linha, True, False, False)

                        linhaAdicionalPesquisa = "<n>" & RetornaValorColunaFormatado("descricao_produto", 0, 0, grdViewRelatorio, linha, False, False, False) & "</n>" & vbNewLine
                        tempTotal = Valor(3)

                    ' Three-column layout with group headings and deletion details, identical to
                    ' Excluídos Por Grupo e SubGrupo Listagem.
                    Case "Desistência de Balcão Grupo e SubGrupo Listagem"
                        TotalColunas = 3
                        listarProdutos = True
                        listarProdutosExcluidos = True
                        Tamanho(0) = 16
                        Tamanho(1) = 16
                        Tamanho(2) = 16

                        QtdColunas(0) = 15
                        QtdColunas(1) = 15
                        QtdColunas(2) = 15

                        LenAcumulado(0) = Tamanho(0) - Len(Mid("Descrição", 1, QtdColunas(0)))
                        LenAcumulado(1) = Tamanho(1) - Len(Mid("Qtd", 1, QtdColunas(1)))
                        LenAcumulado(2) = Tamanho(2) - Len(Mid("Total", 1, QtdColunas(2)))

                        strCabecalho = "Descrição" & Space(LenAcumulado(0)) & "Qtd" & Space(LenAcumulado(1)) & Space(LenAcumulado(2)) & "Total" & vbNewLine

                        Valor(0) = RetornaValorColunaFormatado("descricao_produto", Tamanho(0), QtdColunas(0), grdViewRelatorio, linha, False, False, False)
                        Valor(1) = RetornaValorColunaFormatado("quantidade", Tamanho(1), QtdColunas(1), grdViewRelatorio, linha, False, False, False)
                        Valor(2) = RetornaValorColunaFormatado("total", Tamanho(2), QtdColunas(2), grdViewRelatorio, linha, True, False, False)

                        tempTotal = Valor(2)

                    ' Mirrors Excluídos Por Grupo e SubGrupo Agrupado: no header text, subgroup
                    ' name and total per row, group headings on.
                    Case "Desistência de Balcão Grupo e SubGrupo Agrupado"

                        TotalColunas = 2
                        listarProdutosExcluidos = False
                        listarProdutos = True

                        Tamanho(0) = 24
                        Tamanho(1) = 24

                        QtdColunas(0) = 23
                        QtdColunas(1) = 23

                        Valor(0) = RetornaValorColunaFormatado("subgrupo", Tamanho(0), QtdColunas(0), grdViewRelatorio, linha, False, False, False)
                        Valor(1) = RetornaValorColunaFormatado("total", Tamanho(1), QtdColunas(1), grdViewRelatorio, linha, True, False, False)

                        tempTotal = Valor(1)

                End Select
                ' Printed right after the report heading and before any group heading, only for
                ' variants that set exibeCabecalho.
                If (exibeCabecalho AndAlso qtdCabecalho = 0) Then
                    strImpressao &= strCabecalho
                    qtdCabecalho += 1
                End If
                If (listarProdutos = True) Then

                    ' A data row's parent is the group row directly above it. GetRowLevel returns
                    ' 0 for an outermost group and 1 for a group nested in it, and only these two
                    ' levels are handled.
                    linhaPai = grdViewRelatorio.GetParentRowHandle(linha)

                    If grdViewRelatorio.IsGroupRow(linhaPai) Then
                        nivelPai = grdViewRelatorio.GetRowLevel(linhaPai)
                    End If
                    ' Two-level grouping: the parent is the subgroup, and its own parent,
                    ' linhaClienteAtual, is the outer group.
                    If (nivelPai = 1) Then
                        linhaClienteAtual = grdViewRelatorio.GetParentRowHandle(linhaPai)
                        If (grdViewRelatorio.IsGroupRow(linhaClienteAtual) = True) Then
                            ' A changed outer value closes the previous group by printing the
                            ' running subgroup and group totals before the new group heading.
                            If (valorPai <> grdViewRelatorio.GetGroupRowValue(linhaClienteAtual).ToString()) Then
                                ' DevExpress gives the first group row handle -1, so no closing
                                ' totals are printed before the first outer group.
                                If (linhaClienteAtual <> -1) Then
                                    strImpressao &= vbNewLine
                                    strImpressao &= "</linha_dupla>" & vbNewLine
                                    strImpressao &= "<n>" & "Total Subgrupo" & "</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Subgrupo", utilitarios.FormataMoedaBrasil(TotalSubgrupo, True, 2), False, False)) & "<n>" & utilitarios.FormataMoedaBrasil(TotalSubgrupo, True, 2) & "</n>" & vbNewLine
                                    strImpressao &= "</linha_dupla>" & vbNewLine
                                    strImpressao &= vbNewLine
                                    strImpressao &= "</linha_simples>" & vbNewLine
                                    strImpressao &= "<n>" & "Total Grupo" & "</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Grupo", utilitarios.FormataMoedaBrasil(TotalGrupo, True, 2), False, False)) & "<n>" & utilitarios.FormataMoedaBrasil(TotalGrupo, True, 2) & "</n>" & vbNewLine
                                    strImpressao &= "</linha_simples>" & vbNewLine
                                    strImpressao &= vbNewLine
                                End If
                                valorPai = grdViewRelatorio.GetGroupRowValue(linhaClienteAtual).ToString
                                strImpressao &= "</linha_dupla>" & vbNewLine
                                strImpressao &= "<e>" & valorPai & "</e>" & vbNewLine
                                strImpressao &= "</linha_dupla>" & vbNewLine
                                ' TotalGrupo restarts for the new group. Clearing
                                ' descontarTotalSubgrupo stops the subgroup check below from
                                ' printing the subgroup total a second time.
                                TotalGrupo = 0
                                descontarTotalSubgrupo = False
                            Else
                                descontarTotalSubgrupo = True
                            End If
                            ' Example: rows under group A with subgroups X then Y. At the first Y
                            ' row the outer value matches and descontarTotalSubgrupo is True, so
                            ' X's total prints before the '  Y' heading and TotalSubgrupo restarts
                            ' at 0.
                            If (valorAvo <> grdViewRelatorio.GetGroupRowValue(linhaPai)) Then
                                valorAvo = grdViewRelatorio.GetGroupRowValue(linhaPai)
                                If (descontarTotalSubgrupo = True) Then
                                    ' The subgroup total is suppressed only when the parent handle
                                    ' equals -2.
                                    If (linhaPai <> -2) Then
                                        strImpressao &= vbNewLine
                                        strImpressao &= "</linha_dupla>" & vbNewLine
                                        strImpressao &= "<n>" & "Total Subgrupo" & "</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Subgrupo", utilitarios.FormataMoedaBrasil(TotalSubgrupo, True, 2), False, False)) & "<n>" & utilitarios.FormataMoedaBrasil(TotalSubgrupo, True, 2) & "</n>" & vbNewLine
                                        strImpressao &= "</linha_dupla>" & vbNewLine
                                        strImpressao &= vbNewLine
                                    End If
                                End If
                                ' Subgroup headings are indented two spaces under their group
                                ' heading.
                                strImpressao &= "<e>" & Space(2) & valorAvo & "</e>" & vbNewLine
                                TotalSubgrupo = 0
                            End If
                        End If
                    ElseIf (nivelPai = 0) Then
                        ' A changed value prints the previous group's total, which in this mode is
                        ' held in TotalSubgrupo, and then the new heading, skipping the total
                        ' before the first group row (-1).
                        If grdViewRelatorio.IsGroupRow(linhaPai) AndAlso valorPai <> grdViewRelatorio.GetGroupRowValue(linhaPai) Then
                            valorPai = grdViewRelatorio.GetGroupRowValue(linhaPai)
                            If (linhaPai <> -1) Then
                                strImpressao &= vbNewLine
                                strImpressao &= "</linha_dupla>" & vbNewLine
                                strImpressao &= "<n>" & "Total Grupo" & "</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Grupo", utilitarios.FormataMoedaBrasil(TotalSubgrupo, True, 2), False, False)) & "<n>" & utilitarios.FormataMoedaBrasil(TotalSubgrupo, True, 2) & "</n>" & vbNewLine
                                strImpressao &= "</linha_dupla>" & vbNewLine
                                strImpressao &= vbNewLine
                            End If
                            strImpressao &= "<e>" & valorPai & "</e>" & vbNewLine
                            TotalSubgrupo = 0
                        End If
                    End If
                End If


                ' Rows with no DataRow behind them print no item block and add nothing to the
                ' totals.
                If IsNothing(grdViewRelatorio.GetDataRow(linha)) Then
                Else
                    Esp(0) = Tamanho(0) - Len(Valor(0))
                    Esp(1) = Tamanho(1) - Len(Valor(1))
                    Esp(2) = Tamanho(2) - Len(Valor(2))
                    Esp(3) = Tamanho(3) - Len(Valor(3))

                    ' Each item block starts with a blank line, then the description line
                    ' (four-column variants), then the header unless it was already printed at the
                    ' top.
                    strProduto = ""
                    strProduto &= vbNewLine
                    strProduto &= linhaAdicionalPesquisa
                    If (Not (exibeCabecalho)) Then
                        strProduto &= strCabecalho
                    End If

                    ' Only the first TotalColunas values are joined, with no separator, and then a
                    ' line break.
                    Select Case TotalColunas
                        Case 1
                            strProduto &= Valor(0) & vbNewLine
                        Case 2
                            strProduto &= Valor(0)
                            strProduto &= Valor(1) & vbNewLine
                        Case 3
                            strProduto &= Valor(0)
                            strProduto &= Valor(1)
                            strProduto &= Valor(2) & vbNewLine
                        Case 4
                            strProduto &= Valor(0)
                            strProduto &= Valor(1)
                            strProduto &= Valor(2)
                            strProduto &= Valor(3) & vbNewLine
                    End Select

                    ' Adds the exclusion reason, order and exclusion timestamps, attendant and
                    ' manager, closed by a single rule. A DBNull cell prints as empty text, while
                    ' a cell returning Nothing throws on ToString and ends in the Catch.
                    If (listarProdutosExcluidos) Then
                        strProduto &= vbNewLine
                        strProduto &= "Motivo: " & grdViewRelatorio.GetRowCellValue(linha, "motivo_exclusao").ToString & vbNewLine
                        strProduto &= "Data Pedido: " & grdViewRelatorio.GetRowCellValue(linha, "datahora_pedido").ToString & vbNewLine
                        strProduto &= "Data Exclusão: " & grdViewRelatorio.GetRowCellValue(linha, "datahora_exclusao").ToString & vbNewLine
                        strProduto &= "Atendente: " & grdViewRelatorio.GetRowCellValue(linha, "nome_atendente").ToString & vbNewLine
                        strProduto &= "Gerente: " & grdViewRelatorio.GetRowCellValue(linha, "nome_gerente").ToString & vbNewLine
                        strProduto &= "</linha_simples>" & vbNewLine
                    End If

                    ' Totals grow only after this row's group headings were emitted, so a subtotal
                    ' printed at a group change covers only the rows before it.
                    strImpressao &= strProduto
                    TotalSubgrupo += tempTotal
                    TotalGrupo += tempTotal
                    TotalGeral += tempTotal
                End If

            Next

            ' Closing totals depend on the nivelPai left by the last row. At level 0 only the last
            ' group's total, held in TotalSubgrupo, is printed; otherwise the last subgroup's and
            ' group's totals are. With headings on but an ungrouped grid, nivelPai stays 0 and
            ' this prints 'Total Grupo' over all rows.
            If (listarProdutos = True) Then
                If nivelPai = 0 Then
                    strImpressao &= vbNewLine
                    strImpressao &= "</linha_dupla>" & vbNewLine
                    strImpressao &= "<n>" & "Total Grupo" & "</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Grupo", utilitarios.FormataMoedaBrasil(TotalSubgrupo, True, 2), False, False)) & "<n>" & utilitarios.FormataMoedaBrasil(TotalSubgrupo, True, 2) & "</n>" & vbNewLine
                    strImpressao &= "</linha_dupla>" & vbNewLine
                    strImpressao &= vbNewLine
                Else
                    strImpressao &= vbNewLine
                    strImpressao &= "</linha_dupla>" & vbNewLine
                    strImpressao &= "<n>" & "Total Subgrupo" & "</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Subgrupo", utilitarios.FormataMoedaBrasil(TotalSubgrupo, True, 2), False, False)) & "<n>" & utilitarios.FormataMoedaBrasil(TotalSubgrupo, True, 2) & "</n>" & vbNewLine
                    strImpressao &= "</linha_dupla>" & vbNewLine
                    strImpressao &= vbNewLine
                    strImpressao &= "</linha_simples>" & vbNewLine
                    strImpressao &= "<n>" & "Total Grupo" & "</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Grupo", utilitarios.FormataMoedaBrasil(TotalGrupo, True, 2), False, False)) & "<n>" & utilitarios.FormataMoedaBrasil(TotalGrupo, True, 2) & "</n>" & vbNewLine
                    strImpressao &= "</linha_simples>" & vbNewLine
                    strImpressao &= vbNewLine
                End If
            End If

            ' Printed for every variant. It is the only amount wrapped in <e>, and the only
            ' spacing call passing True as the third argument.
            strImpressao &= vbNewLine
            strImpressao &= "</linha_dupla>" & vbNewLine
            strImpressao &= "<n>" & "Total Geral" & "</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Geral", utilitarios.FormataMoedaBrasil(TotalGeral, True, 2), True, False)) & "<e>" & utilitarios.FormataMoedaBrasil(TotalGeral, True, 2) & "</e>" & vbNewLine
            strImpressao &= "</linha_dupla>" & vbNewLine

            strImpressao &= "</linha_simples>" & vbNewLine
            ' The report ends with the full system version between <n> markers.
            strImpressao &= "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbNewLine

            ' Replacing the list discards any earlier content of vendasFuncoes.Impressao, so
            ' exactly this one document is sent.
            vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao)

            vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(strImpressao))
            ' Printed as a non-fiscal document through vendasFuncoes.fiscal. The remaining
            ' arguments are Nothing, empty text and 0.
            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, Nothing, "", 0)

        Catch ex As Exception
            ' The error is recorded through funcoesLocais.GravaErroGeral and not rethrown, so
            ' callers see no exception.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

End Class
