' Builds plain-text, non-fiscal printouts for the report form: a preview of the open cash movement
' and several registration listings. Each method starts from the GeraCabecalhoRelatorio header and
' appends fixed-width lines, cut with Mid and padded with Space. It then closes with the
' </linha_simples> marker and the full system version in <n> tags, replaces
' vendasFuncoes.Impressao.Conteudo with a single cls_impressao holding the text, and calls
' ImprimeDocumentoNaoFiscal. The movement preview reads two DataTables passed in. The other
' methods read the current rows of grdViewRelatorio and the combo selections. Failures go to
' funcoesLocais.GravaErroGeral.
Imports TorvaBex

Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Prints products sold, either grouped by subgroup or as a flat list, then the receipts with a
    ''' total for each section. Columns use literal widths derived from 42 characters: a 22-wide
    ''' description, a 10-wide quantity column and a 10-wide total column. Receipts use a 30-wide
    ''' description and a 12-wide value. A null in any column read through Mid raises to the outer
    ''' Catch, so nothing is printed at all.
    ''' </summary>
    Public Sub GeraImpressaoResumoMovimentoCaixaAberto(dtRecebimentos As DataTable, dtProdutosVendidos As DataTable)
        Try
            Dim strCabec As String

            strCabec = GeraCabecalhoRelatorio("Prévia de Movimento", False)
            Dim sGrupo As String = ""
            Dim iDif As Integer = 0
            Dim iDifV As Integer = 0
            Dim iDifVT As Integer = 0
            Dim iDifS As Integer = 0

            Dim tbTot As Decimal = 0

            Dim bNovoModelo As Boolean
            Dim tbTotSubGrupo As Decimal = 0

            ' The fallback to 48 is overwritten on the next line, so this method always lays out
            ' for 42 columns. That value stays on impressor after the method returns, so later
            ' methods here skip their own fallback to 48.
            If impressor.QtdColunasBase <= 0 Then
                impressor.QtdColunasBase = 48
            End If
            impressor.QtdColunasBase = 42
            ' 42 - 20 = 22. That leaves a 22-character description column, whose text is cut to 21
            ' characters so at least one space always separates it from the quantity.
            iDifS = (impressor.QtdColunasBase - 20)

            ' Any model text other than exactly "Listagem" selects the subgroup layout.
            If cboModeloImpressao.Text = "Listagem" Then
                bNovoModelo = False
            Else
                bNovoModelo = True
            End If

            If bNovoModelo = True Then
                If dtProdutosVendidos.Rows.Count > 0 Then
                    ' Groups rows with total >= 0 by subgroup only to obtain the distinct subgroup
                    ' keys; the summed fields are not read below. A subgroup whose rows all total
                    ' 0 still gets a header and a zero total, because the product query below
                    ' requires total > 0.
                    Dim tabelaSums = From row In dtProdutosVendidos.Select("total>=0")
                                     Group By subgrupo = row("subgrupo")
                                             Into Quantidade = Sum(CDbl(row("total"))), QtdServico = Sum(CDbl(row("total_com_servico")))
                                     Select New Object() {subgrupo, Quantidade, QtdServico}

                    Dim lista = tabelaSums.ToList
                    Dim sGpAnterior As String = ""
                    For Each linha In lista
                        'Exibe a linha do SubGrupo
                        strCabec &= "<e>" & linha(0).ToString & "</e>" & vbCrLf & vbCrLf
                        ' Reset for each subgroup so its printed total covers only that subgroup,
                        ' while tbTot keeps the grand total across all of them.
                        tbTotSubGrupo = 0

                        'Varre os produtos do subgrupo
                        Dim rsProd As DataRow() = dtProdutosVendidos.Select("total>0 and " & If(IsDBNull(linha(0)), "subgrupo is null", "subgrupo='" & Replace(linha(0).ToString, "'", "''") & "'"))
                        ' rsProd is filtered with "subgrupo is null" for a DBNull key, because an
                        ' equality test cannot match null. Otherwise it uses a quoted literal with
                        ' single quotes doubled, so a name containing an apostrophe does not break
                        ' the filter expression.
                        For ii = 0 To rsProd.Length - 1
                            ' Left-aligns the description in 22 columns and right-aligns the
                            ' quantity and the total in 10 columns each. Example: "Agua" (4 chars)
                            ' gets 18 spaces. Quantity 3 with unit "UNID" becomes "3 UN" (the unit
                            ' is cut to 2 chars), preceded by 6 spaces. Quantity and total are
                            ' each cut to 9 chars, so each keeps at least one leading space.
                            iDif = (iDifS - Len(Microsoft.VisualBasic.Mid(rsProd(ii).Item("descricao_produto"), 1, iDifS - 1)))
                            iDifV = (10 - Len(Microsoft.VisualBasic.Mid(rsProd(ii).Item("quantidade") & " " & Microsoft.VisualBasic.Mid(rsProd(ii).Item("unidade_venda"), 1, 2), 1, 9)))
                            iDifVT = (10 - Len(Microsoft.VisualBasic.Mid(utilitarios.FormataMoedaBrasil(rsProd(ii).Item("total"), True, 2), 1, 9)))
                            strCabec &= Microsoft.VisualBasic.Mid(rsProd(ii).Item("descricao_produto"), 1, iDifS - 1) & Space(iDif) &
                                        Space(iDifV) & Microsoft.VisualBasic.Mid(rsProd(ii).Item("quantidade") & " " & Microsoft.VisualBasic.Mid(rsProd(ii).Item("unidade_venda"), 1, 2), 1, 9) & Space(iDifVT) & Microsoft.VisualBasic.Mid(utilitarios.FormataMoedaBrasil(rsProd(ii).Item("total"), True, 2), 1, 9) & vbCrLf
                            ' Adds the unrounded table value, not the formatted text, to both the
                            ' grand total and the subgroup total.
                            tbTot += CDec(rsProd(ii).Item("total"))
                            tbTotSubGrupo += CDec(rsProd(ii).Item("total"))
                        Next
                        sGpAnterior = linha(0).ToString
                        strCabec &= "<e><ad>Total " & utilitarios.FormataMoedaBrasil(tbTotSubGrupo, True, 2) & "</ad></e>" & vbCrLf & vbCrLf
                    Next
                    ' Grand total of every product printed under all subgroups. When the products
                    ' table is empty, this section and its closing marker are not emitted at all.
                    strCabec &= "<e><ad>Total " & utilitarios.FormataMoedaBrasil(tbTot, True, 2) & "</ad></e>" & vbCrLf

                    strCabec &= "</linha_simples>" & vbCrLf
                End If
            Else
                ' Flat layout: every row is printed and summed, including rows with zero or
                ' negative totals, which the subgroup layout leaves out.
                strCabec &= "<e>Produtos Vendidos</e>" & vbCrLf
                ' linha a linha de cada registro
                For ii = 0 To dtProdutosVendidos.Rows.Count - 1
                    iDif = (iDifS - Len(Microsoft.VisualBasic.Mid(dtProdutosVendidos.Rows(ii)("descricao_produto"), 1, iDifS - 1)))
                    iDifV = (10 - Len(Microsoft.VisualBasic.Mid(dtProdutosVendidos.Rows(ii)("quantidade") & " " & Microsoft.VisualBasic.Mid(dtProdutosVendidos.Rows(ii)("unidade_venda"), 1, 2), 1, 9)))
                    iDifVT = (10 - Len(Microsoft.VisualBasic.Mid(utilitarios.FormataMoedaBrasil(dtProdutosVendidos.Rows(ii)("total"), True, 2), 1, 9)))
                    strCabec &= Microsoft.VisualBasic.Mid(dtProdutosVendidos.Rows(ii)("descricao_produto"), 1, iDifS - 1) & Space(iDif) &
                                Space(iDifV) & Microsoft.VisualBasic.Mid(dtProdutosVendidos.Rows(ii)("quantidade") & " " & Microsoft.VisualBasic.Mid(dtProdutosVendidos.Rows(ii)("unidade_venda"), 1, 2), 1, 9) & Space(iDifVT) & Microsoft.VisualBasic.Mid(utilitarios.FormataMoedaBrasil(dtProdutosVendidos.Rows(ii)("total"), True, 2), 1, 9) & vbCrLf
                    tbTot += CDec(dtProdutosVendidos.Rows(ii)("total"))
                Next
                strCabec &= "<e><ad>Total " & utilitarios.FormataMoedaBrasil(tbTot, True, 2) & "</ad></e>" & vbCrLf

                strCabec &= "</linha_simples>" & vbCrLf
            End If

            strCabec &= "<e>Recebimentos</e>" & vbCrLf
            ' 42 - 12 = 30: the receipt description is cut to 29 chars and padded to 30. The value
            ' is cut to 11 chars and right-aligned in 12, giving the same 42-character line.
            iDifS = impressor.QtdColunasBase - 12
            ' Reset so the receipts total does not include the products total accumulated above.
            tbTot = 0
            For ii = 0 To dtRecebimentos.Rows.Count - 1
                iDif = (iDifS - Len(Microsoft.VisualBasic.Mid(dtRecebimentos.Rows(ii)("descricao"), 1, iDifS - 1)))
                iDifVT = (12 - Len(Microsoft.VisualBasic.Mid(utilitarios.FormataMoedaBrasil(dtRecebimentos.Rows(ii)("valor"), True, 2), 1, 11)))
                strCabec &= Microsoft.VisualBasic.Mid(dtRecebimentos.Rows(ii)("descricao"), 1, iDifS - 1) & Space(iDif) &
                             Space(iDifVT) & Microsoft.VisualBasic.Mid(utilitarios.FormataMoedaBrasil(dtRecebimentos.Rows(ii)("valor"), True, 2), 1, 11) & vbCrLf
                tbTot += CDec(dtRecebimentos.Rows(ii)("valor"))
            Next
            strCabec &= "<e><ad>Total " & utilitarios.FormataMoedaBrasil(tbTot, True, 2) & "</ad></e>" & vbCrLf

            strCabec &= "</linha_simples>" & vbCrLf

            strCabec &= "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbCrLf
            ' Replaces any previously queued content, so only this report is sent to
            ' ImprimeDocumentoNaoFiscal.
            vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao)
            vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(strCabec))
            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, Nothing, "", 0)
        Catch ex As Exception
            ' Any failure while building or printing is logged here; nothing is retried and no
            ' partial text is printed.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Public Sub GeraImpressaoDesconto()
        Try

            Dim strCabec As String

            strCabec = GeraCabecalhoRelatorio("Cadastro de Desconto", False)
            Dim tbGrupo As String = ""
            Dim iDif As Integer = 0
            Dim iDifC As Integer = 0

            ' The widths below are literal and do not read QtdColunasBase.
            If impressor.QtdColunasBase <= 0 Then
                impressor.QtdColunasBase = 48
            End If

            For ii = 0 To grdViewRelatorio.RowCount - 1
                ' A row whose cells fail (for example a missing value whose ToString throws) is
                ' left out, and the remaining rows still print.
                Try
                    ' Pads the 42-char-max text to 43 columns. Example: "Promo (S)" is 9 chars, so
                    ' iDif = 34. A percentage "10" gives iDifC = 3, for 9 + 34 + 3 + 2 = 48
                    ' characters.
                    iDif = (43 - Len(Microsoft.VisualBasic.Mid(grdViewRelatorio.GetRowCellValue(ii, "descricao").ToString & " (" & grdViewRelatorio.GetRowCellValue(ii, "todos").ToString & ")", 1, 42)))
                    If iDif <= 0 Then
                        iDif = 1
                    End If
                    ' Right-aligns the percentage in 5 columns. A value longer than 5 gets a
                    ' single space and is cut to 5 chars, making that line one character longer.
                    iDifC = (5 - Len(grdViewRelatorio.GetRowCellValue(ii, "porcentagem").ToString))
                    If iDifC <= 0 Then
                        iDifC = 1
                    End If
                    strCabec &= Microsoft.VisualBasic.Mid(grdViewRelatorio.GetRowCellValue(ii, "descricao").ToString & " (" & grdViewRelatorio.GetRowCellValue(ii, "todos").ToString & ")", 1, 42) & Space(iDif + iDifC) & Microsoft.VisualBasic.Mid(grdViewRelatorio.GetRowCellValue(ii, "porcentagem").ToString, 1, 5) & vbCrLf
                Catch ex As Exception

                End Try
            Next
            strCabec &= "</linha_simples>" & vbCrLf
            strCabec &= "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbCrLf
            vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao)
            vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(strCabec))
            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, Nothing, "", 0)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Lists observations as a code cut to 7 chars in an 8-wide column, followed by the text cut to
    ''' 40 chars, at most 48 characters per line.
    ''' </summary>
    Public Sub GeraImpressaoObservacao()
        Try
            Dim strCabec As String

            strCabec = GeraCabecalhoRelatorio("Cadastro de Observação", False)
            Dim iDif As Integer = 0

            If impressor.QtdColunasBase <= 0 Then
                impressor.QtdColunasBase = 48
            End If
            ' linha a linha de cada registro
            For ii = 0 To grdViewRelatorio.RowCount - 1
                Try
                    iDif = (8 - Len(Microsoft.VisualBasic.Mid(grdViewRelatorio.GetRowCellValue(ii, "codigo").ToString, 1, 7)))
                    If iDif <= 0 Then
                        iDif = 1
                    End If
                    strCabec &= Microsoft.VisualBasic.Mid(grdViewRelatorio.GetRowCellValue(ii, "codigo").ToString, 1, 7) & Space(iDif) & Microsoft.VisualBasic.Mid(grdViewRelatorio.GetRowCellValue(ii, "obs").ToString, 1, 40) & vbCrLf
                Catch ex As Exception

                End Try
            Next
            strCabec &= "</linha_simples>" & vbCrLf
            strCabec &= "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbCrLf
            vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao)
            vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(strCabec))
            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, Nothing, "", 0)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Lists products as code, description and price with unit. A group header is inserted when the
    ''' grid's group value changes, unless the plain listing is selected.
    ''' </summary>
    Public Sub GeraImpressaoProdutos()
        Try
            Dim strCabec As String

            strCabec = GeraCabecalhoRelatorio("Cadastro de Produtos", False)
            Dim tbGrupo As String = ""
            Dim iDifV As Integer = 0
            Dim iDifN As Integer = 0
            Dim iDif As Integer = 0

            If impressor.QtdColunasBase <= 0 Then
                impressor.QtdColunasBase = 48
            End If

            For ii = 0 To grdViewRelatorio.RowCount() - 1
                If Not IsNothing(grdViewRelatorio.GetGroupRowValue(ii)) Then


                End If

                Try
                    ' "Por Grupo", "Por SubGrupo" and "Por Grupo e SubGrupo" all emit the same
                    ' header. The header is printed only when the group value differs from the
                    ' last one, so rows in grouped order print each header once.
                    Select Case cboSelecaoRelatorio.Text
                        Case "Listagem de produtos"
                            Exit Select
                        Case "Por Grupo", "Por SubGrupo"
                            If Not IsNothing(grdViewRelatorio.GetGroupRowValue(ii)) Then
                                If tbGrupo <> grdViewRelatorio.GetGroupRowValue(ii).ToString Then
                                    tbGrupo = grdViewRelatorio.GetGroupRowValue(ii).ToString
                                    strCabec &= "<e>" & grdViewRelatorio.GetGroupRowValue(ii).ToString & "</e>" & vbCrLf
                                End If
                            End If
                        Case "Por Grupo e SubGrupo"
                            If Not IsNothing(grdViewRelatorio.GetGroupRowValue(ii)) Then
                                If tbGrupo <> grdViewRelatorio.GetGroupRowValue(ii).ToString Then
                                    tbGrupo = grdViewRelatorio.GetGroupRowValue(ii).ToString
                                    strCabec &= "<e>" & grdViewRelatorio.GetGroupRowValue(ii).ToString & "</e>" & vbCrLf
                                End If
                            End If
                    End Select

                    ' Code is cut to 7 chars and padded to 8. The description (see below) is cut
                    ' to 29 and padded to 30. Each gap is forced to at least one space.
                    iDif = (8 - Len(Microsoft.VisualBasic.Mid(grdViewRelatorio.GetRowCellValue(ii, "codigo").ToString, 1, 7)))
                    If iDif <= 0 Then
                        iDif = 1
                    End If
                    iDifN = (30 - Len(Microsoft.VisualBasic.Mid(grdViewRelatorio.GetRowCellValue(ii, "descricao").ToString, 1, 29)))
                    If iDifN <= 0 Then
                        iDifN = 1
                    End If
                    ' The price plus unit is right-aligned in 10 columns but is never cut. A
                    ' longer string gets one space and widens the line instead of being truncated.
                    iDifV = (10 - Len(utilitarios.FormataMoedaBrasil(grdViewRelatorio.GetRowCellValue(ii, "valor_venda").ToString, True, 2) & " " & grdViewRelatorio.GetRowCellValue(ii, "und_venda").ToString))
                    If iDifV <= 0 Then
                        iDifV = 1
                    End If
                    strCabec &= Microsoft.VisualBasic.Mid(grdViewRelatorio.GetRowCellValue(ii, "codigo").ToString, 1, 7) & Space(iDif) & Microsoft.VisualBasic.Mid(grdViewRelatorio.GetRowCellValue(ii, "descricao").ToString, 1, 29) & Space(iDifN) & Space(iDifV) & utilitarios.FormataMoedaBrasil(grdViewRelatorio.GetRowCellValue(ii, "valor_venda").ToString, True, 2) & " " & grdViewRelatorio.GetRowCellValue(ii, "und_venda").ToString & vbCrLf
                Catch ex As Exception
                    ' A failing row is only written to the debug output and skipped; the loop
                    ' continues with the next row.
                    Debug.Print(ex.Message)
                End Try
            Next
            strCabec &= "</linha_simples>" & vbCrLf
            strCabec &= "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbCrLf
            vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao)
            vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(strCabec))
            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, Nothing, "", 0)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Prints one line per grid row holding only the description, with no truncation or padding.
    ''' </summary>
    Public Sub GeraImpressaoSetorimpressao()
        Try
            Dim strCabec As String

            strCabec = GeraCabecalhoRelatorio("Cadastro Setor Impressão", False)
            ' linha a linha de cada registro
            For ii = 0 To grdViewRelatorio.RowCount - 1
                strCabec &= grdViewRelatorio.GetRowCellValue(ii, "descricao").ToString & vbCrLf
            Next
            strCabec &= "</linha_simples>" & vbCrLf
            strCabec &= "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbCrLf
            vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao)
            vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(strCabec))
            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, Nothing, "", 0)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Prints each subgroup under a header for its group. Rows for which the grid returns no group
    ''' value are skipped entirely.
    ''' </summary>
    Public Sub GeraImpressaoGrupoSubGrupo()
        Try
            Dim strCabec As String

            strCabec = GeraCabecalhoRelatorio("Cadastro Grupo e SubGrupo", False)
            Dim tbGrupo As String = ""
            ' linha a linha de cada registro
            For ii = 0 To grdViewRelatorio.RowCount - 1
                If Not IsNothing(grdViewRelatorio.GetGroupRowValue(ii)) Then
                    ' tbGrupo starts empty, so the first non-empty group always prints a header.
                    ' Later headers appear only when the value changes.
                    If tbGrupo <> grdViewRelatorio.GetGroupRowValue(ii).ToString Then
                        tbGrupo = grdViewRelatorio.GetGroupRowValue(ii).ToString
                        strCabec &= "<e>" & grdViewRelatorio.GetGroupRowValue(ii).ToString & "</e>" & vbCrLf
                    End If
                    ' Printed for every row that has a group value, including the row that
                    ' triggered a new header.
                    strCabec &= grdViewRelatorio.GetRowCellValue(ii, "subgrupo").ToString & vbCrLf
                End If
            Next
            strCabec &= "</linha_simples>" & vbCrLf
            strCabec &= "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbCrLf
            vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao)
            vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(strCabec))
            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, Nothing, "", 0)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Same grouped layout as the group/subgroup listing, printing the unit column under each group
    ''' header.
    ''' </summary>
    Public Sub GeraImpressaoUnidade()
        Try
            Dim strCabec As String

            strCabec = GeraCabecalhoRelatorio("Cadastro Unidade", False)
            Dim tbGrupo As String = ""
            ' linha a linha de cada registro
            For ii = 0 To grdViewRelatorio.RowCount - 1
                ' Rows without a group value produce neither a header nor a unit line.
                If Not IsNothing(grdViewRelatorio.GetGroupRowValue(ii)) Then
                    If tbGrupo <> grdViewRelatorio.GetGroupRowValue(ii).ToString Then
                        tbGrupo = grdViewRelatorio.GetGroupRowValue(ii).ToString
                        strCabec &= "<e>" & grdViewRelatorio.GetGroupRowValue(ii).ToString & "</e>" & vbCrLf
                    End If
                    strCabec &= grdViewRelatorio.GetRowCellValue(ii, "unidade").ToString & vbCrLf
                End If
            Next
            strCabec &= "</linha_simples>" & vbCrLf
            strCabec &= "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbCrLf
            vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao)
            vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(strCabec))
            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, Nothing, "", 0)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
End Class
