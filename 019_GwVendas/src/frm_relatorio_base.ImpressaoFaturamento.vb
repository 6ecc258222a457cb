' Both procedures turn the rows of the report grid into a 48-column text layout with inline tags
' such as <n> and </linha_simples>, then send it to the non-fiscal printer. Each starts from the
' text returned by GeraCabecalhoRelatorio and picks captions and grid column names from the report
' chosen in cboSelecaoRelatorio. It then pads most fields with spaces worked out from fixed column
' widths and adds up totals while walking the rows. A footer with the grand totals and the system
' version string comes last. The finished text replaces vendasFuncoes.Impressao.Conteudo before
' ImprimeDocumentoNaoFiscal runs, so the grid must already hold the rows and grouping the chosen
' report expects. An exception raised while the text is being built skips the print call and goes
' to funcoesLocais.GravaErroGeral.
Imports System.Data.SqlClient
Imports DevExpress.Map
Imports DevExpress.XtraPrinting
Imports System.Math
Imports DevExpress.XtraEditors
Imports TorvaBex.Impressao

Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Prints the couvert report as four columns (label, total, people, couvert) followed by a
    ''' grand-total row. Every row is read by column name from grdViewRelatorio, so each name placed
    ''' in titulos must exist in the grid's data.
    ''' </summary>
    Public Sub GerarImpressaoCouvert()
        Try
            Dim cabecalhoRelatorio As String = GeraCabecalhoRelatorio("Couvert", True)
            ' A positive column count already set is kept, and 48 is used only when it is zero or
            ' less. The closing-printer count is forced to 48 in every case, which matches the
            ' width the padding below is built for.
            If Not (impressor.QtdColunasBase > 0) Then impressor.QtdColunasBase = 48
            impressor.Fechamento.QtdColunasImpressora = 48
            Dim Tamanho As String = ""
            Dim NomeGrupo As String = ""
            Dim qtdPessoas As Integer = 0
            Dim Total As Decimal = 0
            Dim Couvert As Decimal = 0
            ' Arrays indexed 0 to 3, one slot per column. tamanho_coluna is the most characters
            ' kept from a value, and esp is the slot width, one more than tamanho_coluna so fields
            ' are always at least one space apart. titulos holds grid column names and alinhamento
            ' the spaces worked out for the current line. Index 4 is not read.
            Dim alinhamento(4) As Integer
            Dim titulos(4) As String
            Dim esp(4) As Integer
            Dim tamanho_coluna(4) As Integer
            Dim imprimeTitulo As String = ""
            Dim imprimeRelatorio As String = ""
            'Atribuindo o tamanho maximo de cada coluna
            Select Case cboSelecaoRelatorio.Text

                ' The Dia, Mês and Ano cases set only the caption and grid column; their widths
                ' are filled in after the Select.
                Case "Couvert por Dia"
                    Tamanho = "Data"
                    NomeGrupo = "diaPedido"

                Case "Couvert por Mês"
                    Tamanho = "Mês"
                    NomeGrupo = "mesPedido"

                Case "Couvert por Ano"
                    Tamanho = "Ano"
                    NomeGrupo = "anoPedido"

                ' The hour layout narrows the people column to 6 characters so the label column
                ' can take 14: slots 15+13+7+13 still add up to 48.
                Case "Couvert por Hora"
                    Tamanho = "Hora"
                    tamanho_coluna(0) = 14
                    tamanho_coluna(1) = 12
                    tamanho_coluna(2) = 6
                    tamanho_coluna(3) = 12
                    esp(0) = 15
                    esp(1) = 13
                    esp(2) = 7
                    esp(3) = 13
                    titulos(0) = "horaCompleta"
                    titulos(1) = "total"
                    titulos(2) = "numero_pessoas"
                    titulos(3) = "couvert"

                Case "Couvert por Data"
                    Tamanho = "Data"
                    tamanho_coluna(0) = 10
                    tamanho_coluna(1) = 12
                    tamanho_coluna(2) = 10
                    tamanho_coluna(3) = 12
                    esp(0) = 11
                    esp(1) = 13
                    esp(2) = 11
                    esp(3) = 13
                    titulos(0) = "datahora_pedido"
                    titulos(1) = "total"
                    titulos(2) = "numero_pessoas"
                    titulos(3) = "couvert"

                Case "Couvert por Período"
                    Tamanho = "Período"
                    tamanho_coluna(0) = 10
                    tamanho_coluna(1) = 12
                    tamanho_coluna(2) = 10
                    tamanho_coluna(3) = 12
                    esp(0) = 11
                    esp(1) = 13
                    esp(2) = 11
                    esp(3) = 13
                    titulos(0) = "periodo"
                    titulos(1) = "total"
                    titulos(2) = "numero_pessoas"
                    titulos(3) = "couvert"

                Case "Couvert por Módulo"
                    Tamanho = "Módulo"
                    tamanho_coluna(0) = 10
                    tamanho_coluna(1) = 12
                    tamanho_coluna(2) = 10
                    tamanho_coluna(3) = 12
                    esp(0) = 11
                    esp(1) = 13
                    esp(2) = 11
                    esp(3) = 13
                    titulos(0) = "modulo"
                    titulos(1) = "total"
                    titulos(2) = "numero_pessoas"
                    titulos(3) = "couvert"

            End Select
            ' Only the Dia, Mês and Ano cases set NomeGrupo, so this gives them the 10/12/10/12
            ' layout (slots 11+13+11+13 = 48) with that case's grid column first. If the selection
            ' matched no case, the arrays stay at their zero defaults and Tamanho stays empty.
            If NomeGrupo <> "" Then
                tamanho_coluna = New Integer() {10, 12, 10, 12, 0}
                esp = New Integer() {11, 13, 11, 13, 0}
                titulos = New String() {NomeGrupo, "total", "numero_pessoas", "couvert", Nothing}
            End If
            ' Padding is the slot width minus the length of the truncated text. For the caption
            ' "Pessoas" in a 10-character column with slot 11, Mid keeps all 7 letters and
            ' alinhamento(2) is 4.
            alinhamento(0) = esp(0) - Len(Mid(Tamanho, 1, tamanho_coluna(0)))
            alinhamento(1) = esp(1) - Len(Mid("Total", 1, tamanho_coluna(1)))
            alinhamento(2) = esp(2) - Len(Mid("Pessoas", 1, tamanho_coluna(2)))
            alinhamento(3) = esp(3) - Len(Mid("Couvert", 1, tamanho_coluna(3)))

            ' The label's padding follows it, while each other column's padding comes before its
            ' text. So the label is left-aligned and the three figures end flush with the right
            ' edge of their slots.
            imprimeTitulo = "<n>" & Tamanho & "</n>" & Space(alinhamento(0)) & Space(alinhamento(1)) & "<n>Total</n>" & Space(alinhamento(2)) & "<n>Pessoas</n>" & Space(alinhamento(3)) & "<n>Couvert</n>" & vbNewLine
            cabecalhoRelatorio &= (imprimeTitulo & vbNewLine)

            ' DataRowCount counts data rows only, so group rows of a grouped grid are not visited.
            For indice = 0 To grdViewRelatorio.DataRowCount - 1

                ' Lengths come from the same truncated, formatted strings printed next. When the
                ' values fit, each line is exactly 48 characters; a longer value is cut at
                ' tamanho_coluna instead of pushing later columns right.
                alinhamento(0) = esp(0) - Len(Mid(grdViewRelatorio.GetRowCellValue(indice, titulos(0)).ToString, 1, tamanho_coluna(0)))
                alinhamento(1) = esp(1) - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(indice, titulos(1))), True, 2), 1, tamanho_coluna(1)))
                alinhamento(2) = esp(2) - Len(Mid(grdViewRelatorio.GetRowCellValue(indice, titulos(2)).ToString, 1, tamanho_coluna(2)))
                alinhamento(3) = esp(3) - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(indice, titulos(3))), True, 2), 1, tamanho_coluna(3)))

                ' Money columns go through FormataMoedaBrasil with two decimals; the people count
                ' is printed as its plain text.
                imprimeRelatorio = Mid(grdViewRelatorio.GetRowCellValue(indice, titulos(0).ToString), 1, tamanho_coluna(0)) & Space(alinhamento(0)) &
                    Space(alinhamento(1)) &
                    Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(indice, titulos(1).ToString)), True, 2), 1, tamanho_coluna(1)) &
                    Space(alinhamento(2)) &
                    Mid(grdViewRelatorio.GetRowCellValue(indice, titulos(2).ToString), 1, tamanho_coluna(2)) &
                    Space(alinhamento(3)) &
                    Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(indice, titulos(3).ToString)), True, 2), 1, tamanho_coluna(3)) &
                        vbNewLine

                cabecalhoRelatorio += imprimeRelatorio

                ' Sums use the raw cell values rather than the printed text, so the footer is not
                ' affected when a row's figure was cut to fit.
                Total += CDec(grdViewRelatorio.GetRowCellValue(indice, titulos(1)))
                Couvert += CDec(grdViewRelatorio.GetRowCellValue(indice, titulos(3)))

                qtdPessoas += CInt(grdViewRelatorio.GetRowCellValue(indice, titulos(2)))
            Next

            ' "Total Geral" has 11 characters. In a 10-character label column Mid keeps 10 and the
            ' padding is 11 - 10 = 1; in the 14-character hour column it fits whole and gets 15 -
            ' 11 = 4. qtdPessoas is turned into text implicitly by Mid.
            alinhamento(0) = esp(0) - Len(Mid("Total Geral", 1, tamanho_coluna(0)))
            alinhamento(1) = esp(1) - Len(Mid(utilitarios.FormataMoedaBrasil(Total, True, 2), 1, tamanho_coluna(1)))
            alinhamento(2) = esp(2) - Len(Mid(qtdPessoas, 1, tamanho_coluna(2)))
            alinhamento(3) = esp(3) - Len(Mid(utilitarios.FormataMoedaBrasil(Couvert, True, 2), 1, tamanho_coluna(3)))
            cabecalhoRelatorio &= vbNewLine
            cabecalhoRelatorio &= ("</linha_simples>" & vbNewLine)

            cabecalhoRelatorio &=
                      "<n>" & Mid("Total Geral", 1, tamanho_coluna(0)) & "</n>" & Space(alinhamento(0)) &
                      Space(alinhamento(1)) &
                      "<n>" & utilitarios.FormataMoedaBrasil(Total, True, 2) & "</n>" &
                      Space(alinhamento(2)) &
                      "<n>" & qtdPessoas & "</n>" &
                      Space(alinhamento(3)) &
                      "<n>" & utilitarios.FormataMoedaBrasil(Couvert, True, 2) & "</n>" & vbNewLine
            cabecalhoRelatorio &= ("</linha_simples>" & vbNewLine)
            cabecalhoRelatorio &= ("</linha_simples>" & vbNewLine)
            ' The footer ends with the system version text, wrapped in the same <n> tag as the
            ' captions.
            cabecalhoRelatorio &= "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbNewLine

            ' A new list replaces whatever Conteudo held, so the printed document is just this
            ' report text as a single item.
            vendasFuncoes.Impressao.Conteudo = New List(Of TorvaBex.cls_impressao)
            vendasFuncoes.Impressao.Conteudo.Add(New TorvaBex.cls_impressao(cabecalhoRelatorio))
            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, Nothing, "", 0)
        Catch ex As Exception
            ' The print call is the last step, so a failure while building the text means nothing
            ' reaches the printer.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the billing report in three columns: label or description (slot 19), value (slot 13)
    ''' and percentage (slot 16), 48 characters in all. When imprimeTotal is False it prints a flat
    ''' list of grid rows. Otherwise it walks the grouped grid, writing group headings and per-group
    ''' totals around each group's rows.
    ''' </summary>
    Public Sub GerarImpressaoFaturamento()
        Try
            Dim cabecalhoRelatorio As String = GeraCabecalhoRelatorio("Faturamento", True)
            If Not (impressor.QtdColunasBase > 0) Then impressor.QtdColunasBase = 48
            impressor.Fechamento.QtdColunasImpressora = 48

            Dim espaco1 As Integer = 0
            Dim espaco2 As Integer = 0
            Dim espaco3 As Integer = 0
            Dim Titulo As String = ""

            Dim Tamanho As String = ""
            Dim NomeGrupo As String = ""
            Dim imprimeRelatorio As String = ""
            Dim imprimeTotal As Boolean = False
            ' For the current data row these hold the level of its parent group row
            ' (IndiceTotalDOB) and that parent's handle (IndiceTotalDOBSeg). At level 1,
            ' IndiceTotalDOBPrimeira holds the handle one level further up.
            Dim IndiceTotalDOB As Int32 = 0
            Dim IndiceTotalDOBSeg As Int32 = 0
            Dim IndiceTotalDOBPrimeira As Int32 = 0
            Dim agrupado As Boolean = False
            Dim ValorPrimeiraColuna As String = ""
            ' ValorPrimeiraColuna is the last heading printed for the outer (or only) grouping,
            ' and nomeGroupRowStart the last inner heading, so a heading is written only when the
            ' value changes between consecutive rows. NumeroValor sums the current group,
            ' NumeroTotal every row.
            Dim nomeGroupRowStart As String = ""
            Dim NumeroTotal As Double = 0
            Dim NumeroValor As Double = 0


            ' Besides caption and grid column, each case sets imprimeTotal. Selections ending in
            ' "Listagem" set it True, except "Faturamento Por Listagem", which lists rows flat
            ' like the "Agrupado" selections. Text matching no case leaves it False with an empty
            ' caption.
            Select Case cboSelecaoRelatorio.Text

                Case "Faturamento Por Listagem"

                    Tamanho = "Epecie"
                    NomeGrupo = "descricao"
                    imprimeTotal = False


                Case "Faturamento Por Período Listagem"

                    Tamanho = "Período"
                    NomeGrupo = "periodo"
                    imprimeTotal = True

                Case "Faturamento Por Período Agrupado"

                    Tamanho = "Período"
                    NomeGrupo = "periodo"
                    imprimeTotal = False

                Case "Faturamento Por Nº Caixa Listagem"

                    Tamanho = "Caixa"
                    NomeGrupo = "numero_caixa"
                    imprimeTotal = True

                Case "Faturamento Por Nº Caixa Agrupado"

                    Tamanho = "Caixa"
                    NomeGrupo = "numero_caixa"
                    imprimeTotal = False

                Case "Faturamento Por Fechamento Listagem"

                    Tamanho = "Fechamento"
                    NomeGrupo = "numero_fechamento"
                    imprimeTotal = True

                Case "Faturamento Por Fechamento Agrupado"

                    Tamanho = "Fechamento"
                    NomeGrupo = "numero_fechamento"
                    imprimeTotal = False

                Case "Faturamento Por Dia Listagem"

                    Tamanho = "Data"
                    NomeGrupo = "data_base"
                    imprimeTotal = True

                Case "Faturamento Por Dia Agrupado"

                    Tamanho = "Data"
                    NomeGrupo = "data_base"
                    imprimeTotal = False


                Case "Faturamento Por Mês Listagem"

                    Tamanho = "Mês"
                    NomeGrupo = "mesSistema"
                    imprimeTotal = True

                Case "Faturamento Por Mês Agrupado"

                    Tamanho = "Mês"
                    NomeGrupo = "mesSistema"
                    imprimeTotal = False

                Case "Faturamento Por Ano Listagem"

                    Tamanho = "Ano"
                    NomeGrupo = "anoSistema"
                    imprimeTotal = True

                Case "Faturamento Por Ano Agruapado"

                    Tamanho = "Ano"
                    NomeGrupo = "anoSistema"
                    imprimeTotal = False

                Case "Faturamento Por Módulo Listagem"

                    Tamanho = "Módulo"
                    NomeGrupo = "modulo"
                    imprimeTotal = True

                Case "Faturamento Por Módulo Agrupado"

                    Tamanho = "Módulo"
                    NomeGrupo = "modulo"
                    imprimeTotal = False

            End Select

            If imprimeTotal = False Then
                ' Slots of 19, 13 and 16 keep 18, 12 and 15 characters. For the caption "Período"
                ' (7 characters): espaco1 = 12, "valor" gives espaco2 = 8, "%" gives espaco3 = 15,
                ' so the heading fills 7+12+8+5+15+1 = 48 columns.
                espaco1 = 19 - Len(Mid(Tamanho, 1, 18))
                espaco2 = 13 - Len(Mid("valor", 1, 12))
                espaco3 = 16 - Len(Mid("%", 1, 15))
                Titulo = Tamanho & Space(espaco1) & Space(espaco2) & "Valor" & Space(espaco3) & "%" & vbNewLine
                cabecalhoRelatorio &= (Titulo & vbNewLine)

                ' This loop is bounded by RowCount and reads its first column from NomeGrupo. The
                ' grouped branch instead uses DataRowCount and the descricao column.
                For indice = 0 To grdViewRelatorio.RowCount - 1
                    espaco1 = 19 - Len(Mid(grdViewRelatorio.GetRowCellValue(indice, NomeGrupo).ToString, 1, 18))
                    espaco2 = 13 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(indice, "valor").ToString), True, 2), 1, 12))
                    ' porcentagem is a fraction scaled by 100. For example, 0.125 becomes 12.5,
                    ' formatted with two decimals plus "%" to six characters, so espaco3 = 16 - 6
                    ' = 10 and the sign ends at column 48.
                    espaco3 = 16 - Len(Mid((CDbl(grdViewRelatorio.GetRowCellValue(indice, "porcentagem")) * 100).ToString("N2") & "%", 1, 15))

                    imprimeRelatorio = Mid(grdViewRelatorio.GetRowCellValue(indice, NomeGrupo), 1, 18) & Space(espaco1) & Space(espaco2) &
                        Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(indice, "valor")), True, 2), 1, 12) & Space(espaco3) &
                        Mid((CDbl(grdViewRelatorio.GetRowCellValue(indice, "porcentagem")) * 100).ToString("N2") & "%", 1, 15) & vbNewLine
                    cabecalhoRelatorio += imprimeRelatorio
                    ' Only the grand total is kept in this branch; NumeroValor stays zero and no
                    ' group subtotal is printed.
                    NumeroTotal += CDec(grdViewRelatorio.GetRowCellValue(indice, "valor"))
                Next


            Else
                ' Same heading as the flat list but with no blank line after it, since every group
                ' heading below starts with its own line break.
                espaco1 = 19 - Len(Mid(Tamanho, 1, 18))
                espaco2 = 13 - Len(Mid("valor", 1, 12))
                espaco3 = 16 - Len(Mid("%", 1, 15))
                Titulo = Tamanho & Space(espaco1) & Space(espaco2) & "Valor" & Space(espaco3) & "%" & vbNewLine
                cabecalhoRelatorio &= Titulo

                ' Only data rows are visited; the grouping is recovered from each row's parent
                ' handles.
                For indice = 0 To grdViewRelatorio.DataRowCount - 1

                    ' If the parent handle is not a group row, IndiceTotalDOB keeps the level
                    ' found for the previous row (zero at the start).
                    IndiceTotalDOBSeg = grdViewRelatorio.GetParentRowHandle(indice)
                    If grdViewRelatorio.IsGroupRow(IndiceTotalDOBSeg) Then
                        IndiceTotalDOB = grdViewRelatorio.GetRowLevel(IndiceTotalDOBSeg)
                    End If

                    ' Level 1 means two grouping levels: the parent is the inner group and its own
                    ' parent the outer one. Outer headings print flush left and inner ones
                    ' indented by two spaces. No subtotals are printed here, so NumeroValor keeps
                    ' growing across groups.
                    If IndiceTotalDOB = 1 Then
                        IndiceTotalDOBPrimeira = grdViewRelatorio.GetParentRowHandle(IndiceTotalDOBSeg)

                        ' On a new outer value the heading is printed and nomeGroupRowStart is
                        ' cleared. This makes the inner heading repeat under it even when its
                        ' value equals the last one printed.
                        If ValorPrimeiraColuna <> grdViewRelatorio.GetGroupRowValue(IndiceTotalDOBPrimeira) Then
                            If grdViewRelatorio.IsGroupRow(IndiceTotalDOBPrimeira) Then
                                ValorPrimeiraColuna = grdViewRelatorio.GetGroupRowValue(IndiceTotalDOBPrimeira)
                            End If


                            cabecalhoRelatorio &= vbNewLine
                            cabecalhoRelatorio &= ("<e>" & ValorPrimeiraColuna & "</e>" & vbNewLine)
                            nomeGroupRowStart = ""
                        End If

                        ' Compared against the last printed inner value, which is cleared when a
                        ' new outer group starts.
                        If nomeGroupRowStart <> grdViewRelatorio.GetGroupRowValue(IndiceTotalDOBSeg) Then
                            nomeGroupRowStart = grdViewRelatorio.GetGroupRowValue(IndiceTotalDOBSeg)
                            cabecalhoRelatorio &= (Space(2) & "<e>" & nomeGroupRowStart & "</e>" & vbNewLine)
                        End If

                    ElseIf IndiceTotalDOB = 0 Then

                        ' With one grouping level, a change of group value closes the previous
                        ' group with its subtotal and opens a new heading.
                        Select Case cboSelecaoRelatorio.Text
                            Case "Faturamento Por Dia Listagem"

                                If grdViewRelatorio.IsGroupRow(IndiceTotalDOBSeg) Then
                                    ' For the per-day report the group value is parsed as a date
                                    ' and compared as dd/MM/yyyy text, so values that differ only
                                    ' by time of day count as the same day.
                                    If ValorPrimeiraColuna <> CDate(grdViewRelatorio.GetGroupRowValue(IndiceTotalDOBSeg).ToString).Date.ToString("dd/MM/yyyy") Then

                                        ValorPrimeiraColuna = CDate(grdViewRelatorio.GetGroupRowValue(IndiceTotalDOBSeg).ToString).Date.ToString("dd/MM/yyyy")

                                        ' Skipped before the first heading, when nothing is summed
                                        ' yet, and for a group whose values add to zero. "Total"
                                        ' gets espaco1 = 14, and a 9-character amount gets espaco2
                                        ' = 4, so the amount ends at column 32, under the Valor
                                        ' heading.
                                        If NumeroValor <> 0 Then
                                            espaco1 = 19 - Len(Mid("Total", 1, 18))
                                            espaco2 = 13 - Len(Mid(utilitarios.FormataMoedaBrasil(NumeroValor, True, 2), 1, 12))
                                            cabecalhoRelatorio &= vbNewLine
                                            cabecalhoRelatorio &= "<n>Total</n>" & "<n>" & Space(espaco1) & Space(espaco2) & Mid(utilitarios.FormataMoedaBrasil(NumeroValor, True, 2), 1, 12) & "</n>" & vbNewLine
                                        End If

                                        cabecalhoRelatorio &= (vbNewLine)
                                        cabecalhoRelatorio &= ("<e>" & ValorPrimeiraColuna & "</e>" & vbNewLine)
                                        ' Reset after the subtotal is written, so the new group
                                        ' sums from zero. The last group's subtotal is written
                                        ' after the loop.
                                        NumeroValor = 0

                                    End If
                                End If


                            Case Else
                                If grdViewRelatorio.IsGroupRow(IndiceTotalDOBSeg) Then

                                    ' The other reports compare the group value's text and print
                                    ' the value unformatted.
                                    If ValorPrimeiraColuna <> grdViewRelatorio.GetGroupRowValue(IndiceTotalDOBSeg).ToString Then

                                        ValorPrimeiraColuna = grdViewRelatorio.GetGroupRowValue(IndiceTotalDOBSeg)

                                        If NumeroValor <> 0 Then
                                            espaco1 = 19 - Len(Mid("Total", 1, 18))
                                            espaco2 = 13 - Len(Mid(utilitarios.FormataMoedaBrasil(NumeroValor, True, 2), 1, 12))
                                            cabecalhoRelatorio &= vbNewLine
                                            cabecalhoRelatorio &= "<n>Total</n>" & "<n>" & Space(espaco1) & Space(espaco2) & Mid(utilitarios.FormataMoedaBrasil(NumeroValor, True, 2), 1, 12) & "</n>" & vbNewLine
                                        End If

                                        cabecalhoRelatorio &= (vbNewLine)
                                        cabecalhoRelatorio &= ("<e>" & ValorPrimeiraColuna & "</e>" & vbNewLine)
                                        NumeroValor = 0

                                    End If
                                End If
                        End Select


                    End If


                    ' Rows with no descricao value print nothing, but their values still count
                    ' toward both sums below.
                    If IsNothing(grdViewRelatorio.GetRowCellValue(indice, "descricao")) Then

                    Else
                        espaco1 = 19 - Len(Mid(grdViewRelatorio.GetRowCellValue(indice, "descricao").ToString, 1, 18))
                        espaco2 = 13 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(indice, "valor").ToString), True, 2), 1, 12))
                        ' Here the percentage goes through N2, so its decimals are fixed at two as
                        ' in the flat list.
                        espaco3 = 16 - Len(Mid((CDbl(grdViewRelatorio.GetRowCellValue(indice, "porcentagem").ToString) * 100).ToString("N2") & "%", 1, 15))

                        imprimeRelatorio = Mid(grdViewRelatorio.GetRowCellValue(indice, "descricao"), 1, 18) & Space(espaco1) & Space(espaco2) &
                                Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(indice, "valor")), True, 2), 1, 12) & Space(espaco3) &
                                Mid((CDbl(grdViewRelatorio.GetRowCellValue(indice, "porcentagem")) * 100).ToString("N2") & "%", 1, 15) & vbNewLine

                        cabecalhoRelatorio += imprimeRelatorio
                    End If

                    ' NumeroValor feeds the per-group subtotal and NumeroTotal the footer's grand
                    ' total.
                    NumeroValor += CDbl(grdViewRelatorio.GetRowCellValue(indice, "valor"))
                    NumeroTotal += CDbl(grdViewRelatorio.GetRowCellValue(indice, "valor"))

                Next
            End If

            ' Writes the subtotal of the last group, which the loop only closes when another group
            ' starts. In the two-level case this amount is the sum of every row.
            If imprimeTotal Then
                espaco1 = 19 - Len(Mid("Total", 1, 18))
                espaco2 = 13 - Len(Mid(utilitarios.FormataMoedaBrasil(NumeroValor, True, 2), 1, 12))
                cabecalhoRelatorio &= vbNewLine
                cabecalhoRelatorio &= "<n>Total</n>" & "<n>" & Space(espaco1) & Space(espaco2) & Mid(utilitarios.FormataMoedaBrasil(NumeroValor, True, 2), 1, 12) & "</n>" & vbNewLine
            End If

            cabecalhoRelatorio &= vbNewLine
            cabecalhoRelatorio &= ("</linha_simples>" & vbNewLine)

            ' The grand total is wrapped in <e>. Its left spacing comes from
            ' impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta for this label and amount,
            ' not from the fixed slot widths used above.
            cabecalhoRelatorio &= "<n>Total Geral</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Geral", utilitarios.FormataMoedaBrasil(NumeroTotal, True, 2), True, False)) & "<e>" & utilitarios.FormataMoedaBrasil(NumeroTotal, True, 2) & "</e>" & vbNewLine
            cabecalhoRelatorio &= ("</linha_simples>" & vbNewLine)
            NumeroValor = 0
            cabecalhoRelatorio &= ("</linha_simples>" & vbNewLine)
            cabecalhoRelatorio &= "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbNewLine

            ' As in the couvert report, the content list is replaced so only this text is printed.
            vendasFuncoes.Impressao.Conteudo = New List(Of TorvaBex.cls_impressao)
            vendasFuncoes.Impressao.Conteudo.Add(New TorvaBex.cls_impressao(cabecalhoRelatorio))
            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, Nothing, "", 0)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


End Class
