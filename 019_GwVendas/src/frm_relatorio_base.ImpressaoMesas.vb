' Builds plain-text printouts of several table and card reports from the rows currently loaded in
' grdViewRelatorio and sends each one to the non-fiscal printer. Each report method follows the
' same path: it starts from a report header, sets the printer column counts to 48, and walks the
' grid rows. It builds fixed-width lines by truncating values with Mid and padding them with
' Space, and adds markup tags such as "</linha_simples>" and "<n>". It then appends the system
' version, replaces vendasFuncoes.Impressao.Conteudo with a single cls_impressao and prints it.
' The text of cboSelecaoRelatorio decides which layout or which fields are used. Any exception
' goes to funcoesLocais.GravaErroGeral.
Imports DevExpress.XtraEditors.Controls
Imports GwCadastro
Imports GwContoles
Imports GwEnum
Imports TorvaBex

Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

#Region "GerarImpressaoTransferenciasMesa"
    ''' <summary>
    ''' Prints product transfer rows grouped by group name. It prints a subtotal when the group
    ''' changes and a grand total at the end, and takes every value from the visible grid rows.
    ''' </summary>
    Public Sub GerarImpressaoTransferenciasMesa()
        Try

            Dim conteudo As String = GeraCabecalhoRelatorio("Transferência Mesa\Cartão", False)
            ' total_final adds up every printed row. totais is the running subtotal of the current
            ' group and is reset at each group change.
            Dim total_final As Decimal
            Dim totais As Decimal

            ' A zero or negative base column count is replaced with 48. A positive value that is
            ' already set is left alone.
            If impressor.QtdColunasBase <= 0 Then
                impressor.QtdColunasBase = 48
            End If

            ' The closing section is fixed at 48 columns, which matches the widths used below
            ' (10+14+12+12 = 48). The ObterEspacamentoEsquerdaCaixaAlta calls use this section to
            ' align the totals.
            impressor.Fechamento.QtdColunasImpressora = 48

            totais = 0
            total_final = 0
            Dim linha As String = ""
            Dim vet_tamanho_descricao_prod As Integer() = {}
            Dim vet_complemento As Integer() = {}
            Dim atual_grupo As String = ""

            ' The store id and date range are copied onto the report object shared through
            ' vendasFuncoes. CDate raises an error if the date editor text is not a valid date,
            ' and that error ends in the Catch.
            vendasFuncoes.Relatorios.TransferenciaMesaCartao.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)

            vendasFuncoes.Relatorios.TransferenciaMesaCartao.DataInicio = CDate(dtpDataInicial.Text)
            vendasFuncoes.Relatorios.TransferenciaMesaCartao.DataFim = CDate(dtpDataFinal.Text)

            ' Only this selection sets column widths. With any other text the array stays empty,
            ' so indexing it below raises an error that the Catch records.
            Select Case cboSelecaoRelatorio.Text
                Case "Listagem Transferência"
                    vet_tamanho_descricao_prod = {10, 14, 12, 12}
            End Select

            ' Each complement is the padding that fills a column after its text has been cut to
            ' width-1. This keeps at least one space between columns. Example: "Cód Prod" has 8
            ' characters, so the padding is 10-8 = 2. "Desc Prod" gives 14-9 = 5, "Qtd" gives 12-3
            ' = 9 and "Total Prod" gives 12-10 = 2.
            vet_complemento = {vet_tamanho_descricao_prod(0) - Len(Mid("Cód Prod", 1, vet_tamanho_descricao_prod(0) - 1)),
                                vet_tamanho_descricao_prod(1) - Len(Mid("Desc Prod", 1, vet_tamanho_descricao_prod(1) - 1)),
                                vet_tamanho_descricao_prod(2) - Len(Mid("Qtd", 1, vet_tamanho_descricao_prod(2) - 1)),
                                vet_tamanho_descricao_prod(3) - Len(Mid("Total Prod", 1, vet_tamanho_descricao_prod(3) - 1))}

            ' The padding for Qtd and Total is placed before them, so both are right-aligned.
            ' Using the numbers above, the header is 8+2+9+5+9+3+2+10 = 48 characters.
            conteudo &= "Cód Prod" & Space(vet_complemento(0)) & "Desc Prod" & Space(vet_complemento(1)) & Space(vet_complemento(2)) & "Qtd" & Space(vet_complemento(3)) & "Total Prod" & vbNewLine

            ' The IsNothing check skips row handles that have no underlying DataRow.
            For i As Integer = 0 To grdViewRelatorio.DataRowCount - 1
                If Not IsNothing(grdViewRelatorio.GetDataRow(i)) Then

                    ' The padding is recalculated from this row's own values, and the total is
                    ' formatted the same way it is printed. Every field is cut to width-1, so each
                    ' complement is at least 1.
                    vet_complemento = {vet_tamanho_descricao_prod(0) - Len(Mid(grdViewRelatorio.GetRowCellValue(i, "codigo_produto"), 1, vet_tamanho_descricao_prod(0) - 1)),
                                        vet_tamanho_descricao_prod(1) - Len(Mid(grdViewRelatorio.GetRowCellValue(i, "descricao_produto"), 1, vet_tamanho_descricao_prod(1) - 1)),
                                        vet_tamanho_descricao_prod(2) - Len(Mid(grdViewRelatorio.GetRowCellValue(i, "qtd"), 1, vet_tamanho_descricao_prod(2) - 1)),
                                        vet_tamanho_descricao_prod(3) - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(i, "total")), True, 2), 1, vet_tamanho_descricao_prod(3) - 1))}

                    ' A group header is written whenever the group name differs from the previous
                    ' row's. Rows must therefore arrive sorted by group, or a group that appears
                    ' twice gets a second header.
                    If atual_grupo <> ObterGrupoESubgrupoNaGrid(Me.grdViewRelatorio, i)("NomeGrupo") Then
                        ' The pending subtotal is printed only when a previous group exists and
                        ' the new row's HandleSubgrupo is not -1. totais is reset below either way,
                        ' so the grand total still includes every row.
                        If atual_grupo <> "" AndAlso ObterGrupoESubgrupoNaGrid(Me.grdViewRelatorio, i)("HandleSubgrupo") <> -1 Then
                            conteudo &= vbNewLine
                            conteudo &= "</linha_simples>" & vbNewLine
                            conteudo &= "<n>Total Grupo</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Grupo", utilitarios.FormataMoedaBrasil(totais, True, 2), False, False)) & utilitarios.FormataMoedaBrasil(totais, True, 2) & vbNewLine
                            conteudo &= "</linha_simples>" & vbNewLine
                            conteudo &= vbNewLine
                        End If
                        ' The new group name is printed in <n> tags followed by a blank line. The
                        ' subtotal then starts again from zero.
                        atual_grupo = ObterGrupoESubgrupoNaGrid(Me.grdViewRelatorio, i)("NomeGrupo")
                        conteudo &= "<n>" & atual_grupo & "</n>" & vbNewLine
                        conteudo &= vbNewLine
                        totais = 0
                    End If

                    ' Code and description are left-aligned, while quantity and formatted total
                    ' are right-aligned. This follows the same layout as the header line.
                    linha = Mid(grdViewRelatorio.GetRowCellValue(i, "codigo_produto"), 1, vet_tamanho_descricao_prod(0) - 1) & Space(vet_complemento(0)) &
                            Mid(grdViewRelatorio.GetRowCellValue(i, "descricao_produto"), 1, vet_tamanho_descricao_prod(1) - 1) & Space(vet_complemento(1)) & Space(vet_complemento(2)) &
                            Mid(grdViewRelatorio.GetRowCellValue(i, "qtd"), 1, vet_tamanho_descricao_prod(2) - 1) & Space(vet_complemento(3)) &
                            Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(i, "total")), True, 2), 1, vet_tamanho_descricao_prod(3) - 1) & vbNewLine

                    conteudo &= linha
                    ' The same cell is added to both totals. Because of this, the grand total
                    ' always equals the sum of all printed rows, whether or not a subtotal line
                    ' was shown.
                    totais += CDec(grdViewRelatorio.GetRowCellValue(i, "total"))
                    total_final += CDec(grdViewRelatorio.GetRowCellValue(i, "total"))
                End If
            Next


            ' The last group's subtotal is printed unconditionally. With no rows at all, this
            ' prints a "Total Grupo" of zero.
            conteudo &= vbNewLine
            conteudo &= "</linha_simples>" & vbNewLine
            conteudo &= "<n>Total Grupo</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Grupo", utilitarios.FormataMoedaBrasil(totais, True, 2), False, False)) & utilitarios.FormataMoedaBrasil(totais, True, 2) & vbNewLine
            conteudo &= "</linha_simples>" & vbNewLine
            conteudo &= vbNewLine
            conteudo &= vbNewLine
            ' The grand total passes True as the third spacing argument, unlike the group lines,
            ' and wraps the value in <e> tags. The label and the value are therefore laid out
            ' differently from the subtotals.
            conteudo &= "<n>Total Geral</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Geral", utilitarios.FormataMoedaBrasil(total_final, True, 2), True, False)) & "<e>" & utilitarios.FormataMoedaBrasil(total_final, True, 2) & "</e>" & vbNewLine
            conteudo &= "</linha_simples>" & vbNewLine
            conteudo &= "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbNewLine

            ' A new list is assigned before the single document is added, so nothing from an
            ' earlier print is sent again. Conteudo must be filled before
            ' ImprimeDocumentoNaoFiscal is called.
            vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao)
            vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(conteudo))
            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, VesaoSistemaEnum.Completo, "", 0)
        Catch ex As Exception
            ' Errors are logged, not raised, so the caller gets no sign that printing failed.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
#End Region
#Region "GerarImpressaoAgrupados"
    ''' <summary>
    ''' Prints each card grouped under its grouping number. It shows the grouping and ungrouping
    ''' times and operators, chosen by the report selection.
    ''' </summary>
    Public Sub GerarImpressaoAgrupamento()
        Try
            Dim conteudo As String = GeraCabecalhoRelatorio("Agrupamento", True)

            If impressor.QtdColunasBase <= 0 Then
                impressor.QtdColunasBase = 48
            End If

            impressor.Fechamento.QtdColunasImpressora = 48

            Dim vet_tamanho_descricao_prod As Integer() = {}
            Dim vet_complemento As Integer() = {}
            Dim linha As String = ""
            Dim atual_grupo As String = ""
            Dim cont_item As Integer = 0

            ' Widths 12+20+4+12 = 48 give a label, a 20-column date and time, "Por", and a
            ' 12-column operator name.
            vet_tamanho_descricao_prod = {12, 20, 4, 12}

            ' This loop uses RowCount rather than DataRowCount. The IsNothing check discards
            ' handles without a DataRow, such as group rows.
            For i As Integer = 0 To grdViewRelatorio.RowCount - 1
                If Not IsNothing(grdViewRelatorio.GetDataRow(i)) Then
                    ' As in the transfer report, a header is written only when the group name
                    ' changes. Same-group rows must be adjacent.
                    If atual_grupo <> ObterGrupoESubgrupoNaGrid(Me.grdViewRelatorio, i)("NomeGrupo") Then
                        atual_grupo = ObterGrupoESubgrupoNaGrid(Me.grdViewRelatorio, i)("NomeGrupo")
                        ' A HandleSubgrupo other than -1 adds a blank line before the double
                        ' separator.
                        If ObterGrupoESubgrupoNaGrid(Me.grdViewRelatorio, i)("HandleSubgrupo") <> -1 Then
                            conteudo &= vbNewLine

                        End If
                        conteudo &= "</linha_dupla>" & vbNewLine
                        conteudo &= "Nº Agrupamento :" & atual_grupo & vbNewLine
                        conteudo &= "</linha_dupla>" & vbNewLine
                        conteudo &= vbNewLine

                    End If

                    ' Every card starts with its own simple separator and an indented card number.
                    ' The card line is printed even when the selection matches no case below.
                    linha = "</linha_simples>" & vbNewLine
                    linha &= Space(2) & "Cartão: " & grdViewRelatorio.GetRowCellValue(i, "cartao") & vbNewLine

                    Select Case cboSelecaoRelatorio.Text
                        Case "Número do Cartão", "Número de Fechamento"
                            ' The padding comes from width 12 for both labels and width 4 for
                            ' "Por". Example: "Agrup.Em" gets 12-8 = 4 spaces, "Desagrup.Em" gets
                            ' 12-11 = 1 space, and "Por" gets 4-3 = 1 space. Each line is
                            ' therefore 12+20+4+12 = 48 characters.
                            vet_complemento = {vet_tamanho_descricao_prod(0) - Len(Mid("Agrup.Em", 1, vet_tamanho_descricao_prod(0) - 1)),
                                            vet_tamanho_descricao_prod(0) - Len(Mid("Desagrup.Em", 1, vet_tamanho_descricao_prod(0) - 1)),
                                            vet_tamanho_descricao_prod(2) - Len(Mid("Por", 1, vet_tamanho_descricao_prod(2) - 1))}

                            ' RetornaValorColunaFormatado is passed each column's width followed
                            ' by that width minus one, the same pair used with Mid elsewhere.
                            linha &= "Agrup.Em" & Space(vet_complemento(0)) & RetornaValorColunaFormatado("datahora", 20, 19, grdViewRelatorio, i, False, False, True) & "Por" & Space(vet_complemento(2)) & RetornaValorColunaFormatado("nome_operador", 12, 11, grdViewRelatorio, i, False, True, False) & vbNewLine
                            linha &= "Desagrup.Em" & Space(vet_complemento(1)) & RetornaValorColunaFormatado("datahora_desagrupado", 20, 19, grdViewRelatorio, i, False, False, True) & "Por" & Space(vet_complemento(2)) & RetornaValorColunaFormatado("nome_operador_desagrupado", 12, 11, grdViewRelatorio, i, False, True, False) & vbNewLine
                        ' This array has only two entries, so index 1 here holds the padding for
                        ' "Por", not the ungrouping label.
                        Case "Data de Agrupado e Cartão", "Data Agrupado"
                            vet_complemento = {vet_tamanho_descricao_prod(0) - Len(Mid("Agrup.Em", 1, vet_tamanho_descricao_prod(0) - 1)),
                                            vet_tamanho_descricao_prod(2) - Len(Mid("Por", 1, vet_tamanho_descricao_prod(2) - 1))}

                            linha &= "Agrup.Em" & Space(vet_complemento(0)) & RetornaValorColunaFormatado("datahora", 20, 19, grdViewRelatorio, i, False, False, True) & "Por" & Space(vet_complemento(1)) & RetornaValorColunaFormatado("nome_operador", 12, 11, grdViewRelatorio, i, False, True, False) & vbNewLine
                        ' The ungrouping label is 11 characters, so it gets a single space of
                        ' padding to reach 12.
                        Case "Data Desagrupado e Cartão", "Data Desagrupado"
                            vet_complemento = {vet_tamanho_descricao_prod(0) - Len(Mid("Desagrup.Em", 1, vet_tamanho_descricao_prod(0) - 1)),
                                            vet_tamanho_descricao_prod(2) - Len(Mid("Por", 1, vet_tamanho_descricao_prod(2) - 1))}

                            linha &= "Desagrup.Em" & Space(vet_complemento(0)) & RetornaValorColunaFormatado("datahora_desagrupado", 20, 19, grdViewRelatorio, i, False, False, True) & "Por" & Space(vet_complemento(1)) & RetornaValorColunaFormatado("nome_operador_desagrupado", 12, 11, grdViewRelatorio, i, False, True, False) & vbNewLine
                    End Select

                    conteudo &= linha

                End If
            Next

            ' The report ends with a closing separator and the version line, with no totals.
            conteudo &= "</linha_simples>" & vbNewLine
            conteudo &= "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbNewLine
            vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao)
            vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(conteudo))
            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, VesaoSistemaEnum.Completo, "", 0)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
#End Region
#Region "GerarImpressaoRelatorioBloqueados"
    ''' <summary>
    ''' Lists blocked or unblocked cards with their times, operator, manager, reason and service
    ''' total, followed by a grand total of total_servico.
    ''' </summary>
    Public Sub GerarImpressaoRelatorioBloqueados()
        Try
            ' The header is created lazily on the first row, with a title that depends on the
            ' selection. With no rows, or an unmatched selection, the printout has no header.
            Dim conteudo As String = ""
            Dim itens_bloqueio As String
            Dim tot_bloqueados_desbloqueados As Decimal

            If impressor.QtdColunasBase <= 0 Then
                impressor.QtdColunasBase = 48
            End If

            impressor.Fechamento.QtdColunasImpressora = 48

            itens_bloqueio = ""
            tot_bloqueados_desbloqueados = 0

            ' The selection is checked again on every row. If the text matches neither case,
            ' itens_bloqueio stays empty, but the total is still summed.
            For i As Integer = 0 To grdViewRelatorio.RowCount - 1
                Select Case cboSelecaoRelatorio.Text
                    Case "Listagem Desbloqueados"
                        If conteudo = "" Then
                            conteudo = GeraCabecalhoRelatorio("Desbloqueio Mesa/Cartão", False)
                        End If

                        ' The card and order fields share one line, followed by the rest of the
                        ' record.
                        itens_bloqueio = "Cartão: " & RetornaValorColunaFormatado("numero_cartao", 16, 15, grdViewRelatorio, i, False, False, False) &
                                        " Nº Pedido: " & RetornaValorColunaFormatado("numero_pedido", 13, 12, grdViewRelatorio, i, False, False, False) & vbNewLine

                        ' Each label plus its field width adds up to 48. For example, "Operador: "
                        ' is 10+38, "Gerente: " is 9+39, "Motivo Bloq.: " is 14+34 and "Total" is
                        ' 5+43.
                        itens_bloqueio &= "Bloq. Em: " & RetornaValorColunaFormatado("datahora", 20, 19, grdViewRelatorio, i, False, False, True) & vbNewLine &
                                            "Desb. Em: " & RetornaValorColunaFormatado("datadesbloqueio", 20, 19, grdViewRelatorio, i, False, False, True) & vbNewLine &
                                            "Operador: " & RetornaValorColunaFormatado("nome_operador", 38, 37, grdViewRelatorio, i, False, False, False) & vbNewLine &
                                            "Gerente: " & RetornaValorColunaFormatado("nome_gerente", 39, 38, grdViewRelatorio, i, False, False, False) & vbNewLine &
                                            "Motivo Bloq.: " & RetornaValorColunaFormatado("motivo_bloqueio", 34, 33, grdViewRelatorio, i, False, False, False) & vbNewLine &
                                            "Total" & RetornaValorColunaFormatado("total_servico", 43, 42, grdViewRelatorio, i, True, False, False) & vbNewLine &
                                            "</linha_simples>" & vbNewLine
                    Case "Listagem Bloqueados"
                        If conteudo = "" Then
                            conteudo = GeraCabecalhoRelatorio("Bloqueio Mesa/Cartão", False)
                        End If

                        itens_bloqueio = "Cartão: " & RetornaValorColunaFormatado("numero_cartao", 16, 15, grdViewRelatorio, i, False, False, False) &
                                        " Nº Pedido: " & RetornaValorColunaFormatado("numero_pedido", 13, 12, grdViewRelatorio, i, False, False, False) & vbNewLine

                        itens_bloqueio &= "Bloq. Em: " & RetornaValorColunaFormatado("datahora", 20, 19, grdViewRelatorio, i, False, False, True) & vbNewLine &
                                            "Operador: " & RetornaValorColunaFormatado("nome_operador", 38, 37, grdViewRelatorio, i, False, False, False) & vbNewLine &
                                            "Gerente: " & RetornaValorColunaFormatado("nome_gerente", 39, 38, grdViewRelatorio, i, False, False, False) & vbNewLine &
                                            "Motivo Bloq.: " & RetornaValorColunaFormatado("motivo_bloqueio", 34, 33, grdViewRelatorio, i, False, False, False) & vbNewLine &
                                             "Total" & RetornaValorColunaFormatado("total_servico", 43, 42, grdViewRelatorio, i, True, False, False) & vbNewLine &
                                            "</linha_simples>" & vbNewLine
                End Select

                ' The block built for this row is appended. It always ends with its own simple
                ' separator.
                conteudo &= itens_bloqueio
                ' CDec is applied to every row's total_servico, so a value that is not numeric
                ' raises an error and goes to the Catch.
                tot_bloqueados_desbloqueados += CDec(grdViewRelatorio.GetRowCellValue(i, "total_servico"))
            Next

            ' The grand total covers every row in the grid, whichever of the two listings is
            ' selected.
            conteudo &= "<n>Total Geral</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Geral", utilitarios.FormataMoedaBrasil(tot_bloqueados_desbloqueados, True, 2), True, False)) & "<e>" & utilitarios.FormataMoedaBrasil(tot_bloqueados_desbloqueados, True, 2) & "</e>" & vbNewLine
            conteudo &= "</linha_simples>" & vbNewLine
            conteudo &= "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbNewLine

            vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao)
            vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(conteudo))
            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, VesaoSistemaEnum.Completo, "", 0)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
#End Region
#Region "GerarImpressaoCalculoParcial"
    ''' <summary>
    ''' For each order row, this reads the child product and payment rows. For every payment it
    ''' prints the customer, the products whose name and order number match that payment, and the
    ''' amount paid.
    ''' </summary>
    Public Sub GerarImpressaoRelatorioCalculoParcial()
        Try
            Dim conteudo As String = GeraCabecalhoRelatorio("Calculo Parcial", True)

            If impressor.QtdColunasBase <= 0 Then
                impressor.QtdColunasBase = 48
            End If

            impressor.Fechamento.QtdColunasImpressora = 48

            Dim cabecalho_pedido As String = ""
            Dim cabecalho_conta As String = ""
            Dim rodape_conta As String = ""
            Dim itens_conta As String = ""

            Dim dr_pedido As DataRow
            Dim produtos As DataRow()
            Dim contas As DataRow()
            ' Three equal 16-character columns fill the 48-column line.
            Dim vet_tamanho_principal As Integer() = {16, 16, 16}
            Dim vet_complemento_subitens As Integer() = {}
            ' The column title pads "Desc.Prod" to 16 characters and "Qtd.Cons" to 16, then
            ' right-aligns "Val.Pago" in the last 16 columns: 9+7+8+8+8+8 = 48.
            Dim titulo_item_conta As String = "Desc.Prod" & Space(16 - Len(Mid("Desc.Prod", 1, 15))) & "Qtd.Cons" & Space(16 - Len(Mid("Qtd.Cons", 1, 15))) & Space(16 - Len(Mid("Val.Pago", 1, 15))) & "Val.Pago" & vbNewLine

            ' Each grid row is one order. It opens with a double separator and a header showing
            ' table, order number, date and operator.
            For j As Integer = 0 To grdViewRelatorio.RowCount - 1
                cabecalho_pedido = "<n>Mesa: " & RetornaValorColunaFormatado("mesa", 18, 17, grdViewRelatorio, j, False, False, False) & "</n>NºPedido: " &
                                    RetornaValorColunaFormatado("numero_pedido", 13, 12, grdViewRelatorio, j, False, False, False) & vbNewLine &
                                    "Data: " & RetornaValorColunaFormatado("datahora", 42, 41, grdViewRelatorio, j, False, False, True) & vbNewLine &
                                    "Operador: " & RetornaValorColunaFormatado("nome_operador", 38, 37, grdViewRelatorio, j, False, False, False) & vbNewLine

                conteudo &= "</linha_dupla>" & vbNewLine
                conteudo &= cabecalho_pedido

                dr_pedido = grdViewRelatorio.GetDataRow(j)

                ' The child rows are taken through the DataSet relations named "Produtos" and
                ' "Forma de Pagamento", using the Original row version. Both relations must exist
                ' on the grid's DataTable.
                produtos = dr_pedido.GetChildRows("Produtos", DataRowVersion.Original)
                contas = dr_pedido.GetChildRows("Forma de Pagamento", DataRowVersion.Original)
                ' Each payment row produces its own block. A product is listed under every payment
                ' whose customer name and order number match its own.
                For i As Integer = 0 To contas.Count - 1
                    itens_conta = ""
                    ' The customer name is cut to 14 characters and padded to 15, and the payment
                    ' description is cut to 18 and padded to 19, giving 9+15+5+19 = 48.
                    cabecalho_conta = "Cliente: " & Mid(contas(i)("nome").ToString, 1, 14) & Space(15 - Len(Mid(contas(i)("nome").ToString, 1, 14))) & "Pgt: " & Mid(contas(i)("descricao").ToString, 1, 18) & Space(19 - Len(Mid(contas(i)("descricao").ToString, 1, 18))) & vbNewLine
                    ' The footer shows this payment's valor aligned at the right margin by the
                    ' closing-section spacing.
                    rodape_conta = "<n>Total Pago Cliente:</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Pago Cliente:", utilitarios.FormataMoedaBrasil(CDec(contas(i)("valor")), True, 2), False, False)) & utilitarios.FormataMoedaBrasil(CDec(contas(i)("valor")), True, 2) & vbNewLine

                    For k As Integer = 0 To produtos.Count - 1

                        ' The padding is calculated for every product before the match test, so
                        ' products that do not match still go through CDec on their total.
                        vet_complemento_subitens = {vet_tamanho_principal(0) - Len(Mid(produtos(k)("descricao").ToString, 1, vet_tamanho_principal(0) - 1)),
                                                    vet_tamanho_principal(1) - Len(Mid(produtos(k)("qtd_consumo_texto").ToString, 1, vet_tamanho_principal(1) - 1)),
                                                    vet_tamanho_principal(2) - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(produtos(k)("total")), True, 2), 1, vet_tamanho_principal(2) - 1))}
                        ' Only products belonging to this payment's customer and order are added.
                        ' A payment with no matching products prints just its header, column title
                        ' and footer.
                        If contas(i)("nome").ToString = produtos(k)("nome") And contas(i)("numero_pedido") = produtos(k)("numero_pedido") Then
                            itens_conta &= Mid(produtos(k)("descricao").ToString, 1, vet_tamanho_principal(0) - 1) & Space(vet_complemento_subitens(0)) &
                                            Mid(produtos(k)("qtd_consumo_texto").ToString, 1, vet_tamanho_principal(0) - 1) & Space(vet_complemento_subitens(1)) & Space(vet_complemento_subitens(2)) &
                                            Mid(utilitarios.FormataMoedaBrasil(CDec(produtos(k)("total")), True, 2), 1, vet_tamanho_principal(2) - 1) & vbNewLine
                        End If
                    Next
                    ' The customer header already ends with a newline, so appending another one
                    ' leaves a blank line before the column title.
                    conteudo &= "</linha_simples>" & vbNewLine
                    conteudo &= cabecalho_conta & vbNewLine
                    conteudo &= titulo_item_conta
                    conteudo &= itens_conta
                    conteudo &= rodape_conta
                Next
            Next
            conteudo &= "</linha_simples>" & vbNewLine
            conteudo &= "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbNewLine
            vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao)
            vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(conteudo))
            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, VesaoSistemaEnum.Completo, "", 0)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
#End Region
#Region "GerarImpressaoMapaSalaoConfig"
    ''' <summary>
    ''' Prints one block per grid row: the operator and timestamp, followed by the start, end and
    ''' module values, each in a 16-column field.
    ''' </summary>
    Public Sub GerarImpressaoRelatorioMapaSalaoConfig()
        Try
            Dim conteudo As String = GeraCabecalhoRelatorio("Mapa Salão", True)

            If impressor.QtdColunasBase <= 0 Then
                impressor.QtdColunasBase = 48
            End If

            impressor.Fechamento.QtdColunasImpressora = 48

            Dim linha As String = ""
            ' Each label is right-aligned in 16 columns: 10 spaces before "Inicio", 13 before
            ' "Fim" and 10 before "Módulo", for 48 characters in total.
            Dim cabecalho_item As String = Space(16 - Len("Inicio")) & "Inicio" & Space(16 - Len("Fim")) & "Fim" & Space(16 - Len("Módulo")) & "Módulo" & vbNewLine

            For i As Integer = 0 To grdViewRelatorio.RowCount - 1
                linha = "</linha_simples>" & vbNewLine
                ' The operator line is 10+14+24 = 48 columns: the label, the name field and the
                ' date-time field.
                linha &= "Operador: " & RetornaValorColunaFormatado("nome_operador", 14, 13, grdViewRelatorio, i, False, False, False) &
                        RetornaValorColunaFormatado("datahora", 24, 23, grdViewRelatorio, i, False, False, True) & vbNewLine

                linha &= cabecalho_item

                ' The three values use the same 16-width and 15-length pair, so they sit under the
                ' right-aligned column titles.
                linha &= RetornaValorColunaFormatado("inicio", 16, 15, grdViewRelatorio, i, False, True, False) &
                            RetornaValorColunaFormatado("final", 16, 15, grdViewRelatorio, i, False, True, False) &
                            RetornaValorColunaFormatado("modulo", 16, 15, grdViewRelatorio, i, False, True, False) & vbNewLine

                conteudo &= linha
            Next

            conteudo &= "</linha_simples>" & vbNewLine
            conteudo &= "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbNewLine
            vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao)
            vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(conteudo))
            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, VesaoSistemaEnum.Completo, "", 0)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
#End Region
#Region "DesabilitaCamposHora"
    ''' <summary>
    ''' Passing True enables both time editors and passing False disables them.
    ''' </summary>
    Public Sub DesabilitaCamposHora(habilitar As Boolean)
        Try
            tseHoraInicial.Enabled = habilitar
            tseHoraFinal.Enabled = habilitar
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
#End Region
End Class
