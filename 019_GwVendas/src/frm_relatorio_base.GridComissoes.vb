' Builds the grid layouts for the receipt-method and commission reports on the shared grid
' control, and prints commission summaries as fixed-width text from the sub-grid views.
' CriaGridComissoes creates the detail views under grdControlRelatorio, adds their columns through
' utilitarios and wires KeyDown handlers. Those handlers turn F9 or F12 on a focused data row into
' a printout or a call to DivisaoComissao. The two printing methods walk the view by row handle
' and pad each field to a fixed width. They add up liquido and hand one text block with printer
' markup tags to vendasFuncoes.Impressao. The per-sector columns and their handlers are added only
' when configuracao.Geral.ServicoPorSetor is on.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports GwUtil
Imports TorvaBex

Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Lays out the main report view for receipt methods: description, type, date and operator. Any
    ''' exception is passed to funcoesLocais.GravaErroGeral instead of being raised to the caller.
    ''' </summary>
    Public Sub CriaGridFormasRecebimento()
        Try
            ' In every view built in this file, only the first column call passes True as the
            ' third argument, and every later call for the same view passes False.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, True, "descricao", "Descrição", FormatType.None, False, True, "", False, True, True, False, "", False, 0.0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "tipo", "Tipo", FormatType.None, False, True, "", False, True, True, False, "", False, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "datahora", "Data", FormatType.Custom, False, True, "", False, True, True, False, "", False, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "nome_operador", "Operador", FormatType.None, False, True, "", False, True, True, False, "", False, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            ' Column widths are fitted only after all four columns exist, so each width reflects
            ' the final column set and the data already bound.
            grdViewRelatorio.BestFitColumns()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces all five detail views with new GridView instances owned by grdControlRelatorio on
    ''' each call, so columns and handlers from earlier calls are not carried over to them. The main
    ''' view only gets a setor column here.
    ''' </summary>
    Public Sub CriaGridComissoes()
        Try
            ' The views must be created before any CriaColunasSubGrid call below, because each of
            ' those calls attaches its columns to one of these fields.
            grdViewComissoes = New GridView(grdControlRelatorio)
            grdViewComissoesSetor = New GridView(grdControlRelatorio)
            grdViewComissoesSetorAtendente = New GridView(grdControlRelatorio)
            grdViewRepique = New GridView(grdControlRelatorio)
            grdViewTaxas = New GridView(grdControlRelatorio)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, True, "setor", "Setor", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)

            ' The string argument ("Comissões", "Comissões por Setor" and so on) is the same for
            ' every column of one view, so it groups that view's columns.
            utilitarios.CriaColunasSubGrid(grdViewComissoes, grdControlRelatorio, "Comissões", True, "nome_atendente", "Atendente", FormatType.None, False, True, "", False, True, True, False, "", False, 0.0, False, True, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewComissoes, grdControlRelatorio, "Comissões", False, "total", "Total Produtos", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", False, 0.0, False, True, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewComissoes, grdControlRelatorio, "Comissões", False, "servico", "Comissão", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", False, 0.0, False, True, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewComissoes, grdControlRelatorio, "Comissões", False, "total_com_servico", "Total com Serviço", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", False, 0.0, False, True, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)

            ' With the flag off, the two per-sector views are still created but get no columns and
            ' no KeyDown handler.
            If configuracao.Geral.ServicoPorSetor Then
                utilitarios.CriaColunasSubGrid(grdViewComissoesSetor, grdControlRelatorio, "Comissões por Setor", True, "setor", "Setor", FormatType.None, False, True, "", False, False, True, False, "", False, 0.0, False, True, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
                utilitarios.CriaColunasSubGrid(grdViewComissoesSetor, grdControlRelatorio, "Comissões por Setor", False, "setorComissao", "Setor", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
                utilitarios.CriaColunasSubGrid(grdViewComissoesSetor, grdControlRelatorio, "Comissões por Setor", False, "servico", "Comissão", FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
                utilitarios.CriaColunasSubGrid(grdViewComissoesSetor, grdControlRelatorio, "Comissões por Setor", False, "comissao_porcentagem", "%", FormatType.Numeric, False, True, "{0:p2}", True, True, True, False, "", True, 0.0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
                utilitarios.CriaColunasSubGrid(grdViewComissoesSetor, grdControlRelatorio, "Comissões por Setor", False, "liquido", "Valor", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0.0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)


                utilitarios.CriaColunasSubGrid(grdViewComissoesSetorAtendente, grdControlRelatorio, "Comissões por Setor Atendente", True, "setor", "Setor", FormatType.None, False, True, "", False, False, True, False, "", False, 0.0, False, True, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
                utilitarios.CriaColunasSubGrid(grdViewComissoesSetorAtendente, grdControlRelatorio, "Comissões por Setor Atendente", False, "nome_atendente", "Atendente", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
                utilitarios.CriaColunasSubGrid(grdViewComissoesSetorAtendente, grdControlRelatorio, "Comissões por Setor Atendente", False, "total", "Venda", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0.0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
                utilitarios.CriaColunasSubGrid(grdViewComissoesSetorAtendente, grdControlRelatorio, "Comissões por Setor Atendente", False, "servico", "Comissão", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0.0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
                utilitarios.CriaColunasSubGrid(grdViewComissoesSetorAtendente, grdControlRelatorio, "Comissões por Setor Atendente", False, "comissao_porcentagem", "%", FormatType.Numeric, False, True, "{0:p2}", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
                utilitarios.CriaColunasSubGrid(grdViewComissoesSetorAtendente, grdControlRelatorio, "Comissões por Setor Atendente", False, "liquido", "Liquido", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0.0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            End If
            ' The Repiques view shares eventGrdViewComissao with the Comissões view, so its
            ' focused row must also carry a codigo_atendente value for F9 and F12 to work.
            utilitarios.CriaColunasSubGrid(grdViewRepique, grdControlRelatorio, "Repiques", True, "setor", "Setor", FormatType.None, False, True, "", False, False, True, False, "", False, 0.0, False, True, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewRepique, grdControlRelatorio, "Repiques", False, "nome_atendente", "Operador", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewRepique, grdControlRelatorio, "Repiques", False, "valor", "Valor Repique", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0.0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)

            ' Only this first Taxas column uses SummaryItemType.Count, while the fee value column
            ' uses Sum, so the courier column summarises the number of rows.
            utilitarios.CriaColunasSubGrid(grdViewTaxas, grdControlRelatorio, "Taxas", True, "delivery_nome_entregador", "Entregador", FormatType.None, False, True, "", True, True, True, False, "", True, 0.0, True, True, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Count, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewTaxas, grdControlRelatorio, "Taxas", False, "nome_completo_cliente", "Cliente", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewTaxas, grdControlRelatorio, "Taxas", False, "numero_pedido", "Nº Pedido", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewTaxas, grdControlRelatorio, "Taxas", False, "data_base_abertura", "Data Pedido", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewTaxas, grdControlRelatorio, "Taxas", False, "servico", "Valor Taxa", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0.0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            ' Removing a handler that isn't attached has no effect in Visual Basic, so removing
            ' before adding leaves each view with at most one subscription to each handler. The
            ' empty Catch keeps a failed removal from skipping the AddHandler lines.
            Try
                RemoveHandler grdViewTaxas.KeyDown, AddressOf eventGrdViewTaxas
                RemoveHandler grdViewComissoes.KeyDown, AddressOf eventGrdViewComissao
                RemoveHandler grdViewRepique.KeyDown, AddressOf eventGrdViewComissao
                If configuracao.Geral.ServicoPorSetor Then
                    RemoveHandler grdViewComissoesSetor.KeyDown, AddressOf eventGrdViewComissaoSetor
                    RemoveHandler grdViewComissoesSetorAtendente.KeyDown, AddressOf eventGrdViewComissaoSetorAtendente
                End If
            Catch ex As Exception

            End Try
            ' The per-sector handlers are added under the same flag as their columns, matching the
            ' removal block above.
            AddHandler grdViewTaxas.KeyDown, AddressOf eventGrdViewTaxas
            AddHandler grdViewComissoes.KeyDown, AddressOf eventGrdViewComissao
            AddHandler grdViewRepique.KeyDown, AddressOf eventGrdViewComissao
            If configuracao.Geral.ServicoPorSetor Then
                AddHandler grdViewComissoesSetor.KeyDown, AddressOf eventGrdViewComissaoSetor
                AddHandler grdViewComissoesSetorAtendente.KeyDown, AddressOf eventGrdViewComissaoSetorAtendente
            End If
            ' Only these four views are best-fitted. The two per-sector views keep the widths that
            ' CriaColunasSubGrid gave them.
            grdViewRelatorio.BestFitColumns()
            grdViewRepique.BestFitColumns()
            grdViewTaxas.BestFitColumns()
            grdViewComissoes.BestFitColumns()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the rows of the "Comissões por Setor" view as a 42-column report with sector, gross
    ''' commission, percentage and net value, and then a net total and the system version. It is
    ''' reached through F9 in eventGrdViewComissaoSetor.
    ''' </summary>
    Public Sub GerarImpressaoComissoesSetor(ByVal view As GridView)
        Try
            ' An empty view prints nothing at all, not even the header.
            If view.RowCount <= 0 Then Exit Sub
            Dim textoImpresso As String
            ' The header text from GeraCabecalhoRelatorio is the start of the buffer, and every
            ' line below is appended to it.
            textoImpresso = GeraCabecalhoRelatorio("Comissões Por Setor", False)
            Dim maxCliente As Integer = 0
            Dim maxData As Integer = 0
            Dim max_Setor As Integer = 0
            Dim totalVenda As Decimal = 0
            ' A positive QtdColunasBase that is already set is kept. The column count used by
            ' Fechamento for the total line is always forced to 42, which is the width this layout
            ' is built for.
            If impressor.QtdColunasBase <= 0 Then impressor.QtdColunasBase = 42
            impressor.Fechamento.QtdColunasImpressora = 42
            textoImpresso &= vbCrLf
            ' The header labels are spaced to line up with the 10, 10, 8 and 14 character fields
            ' that the loop builds below.
            textoImpresso &= "Setor      C.Bruta   Porc.         Liquido" & vbCrLf
            textoImpresso &= "</linha_simples>" & vbCrLf

            ' Row handles 0 to RowCount - 1 follow the view's current sorting and filtering, so
            ' the printout matches what is on screen.
            For i As Integer = 0 To view.RowCount - 1
                ' Each field is cut first and then left-padded to a fixed width. Sector is cut to
                ' 9 and padded on the right to 10, gross commission is cut to 9 and right-aligned
                ' in 10, the percentage with its "%" is cut to 7 and right-aligned in 8, and net
                ' is cut to 13 and right-aligned in 14, for 42 in all. The percentage is stored as
                ' a fraction, so 0.1 is multiplied by 100 and prints as 10 with two decimals. A
                ' 15-character sector name prints as its first 9 characters and one space.
                textoImpresso &= Mid(view.GetRowCellValue(i, "setorComissao").ToString(), 1, 9) &
                           Space(10 - Mid(view.GetRowCellValue(i, "setorComissao").ToString(), 1, 9).Length) &
                           Space(10 - Mid(utilitarios.FormataMoedaBrasil(CDec(view.GetRowCellValue(i, "servico").ToString()), True, 2), 1, 9).Length) &
                           Mid(utilitarios.FormataMoedaBrasil(CDec(view.GetRowCellValue(i, "servico")), True, 2), 1, 9) &
                           Space(8 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(view.GetRowCellValue(i, "comissao_porcentagem").ToString()) * 100, True, 2) & "%", 1, 7))) &
                           Mid(utilitarios.FormataMoedaBrasil(CDec(view.GetRowCellValue(i, "comissao_porcentagem").ToString()) * 100, True, 2) & "%", 1, 7) &
                           Space(14 - Mid(utilitarios.FormataMoedaBrasil(CDec(view.GetRowCellValue(i, "liquido").ToString()), True, 2), 1, 13).Length) &
                           Mid(utilitarios.FormataMoedaBrasil(CDec(view.GetRowCellValue(i, "liquido")), True, 2), 1, 13) & vbCrLf

                ' The total adds the full decimal value, not the text that was cut, so a net value
                ' longer than 13 characters still counts fully.
                totalVenda += CDec(view.GetRowCellValue(i, "liquido").ToString())
            Next
            textoImpresso &= vbCrLf
            ' The label and amount are wrapped in the printer markup tags used elsewhere in this
            ' file. The gap between them comes from Fechamento, based on both texts, so the amount
            ' lines up with the column count set above.
            textoImpresso &= "<n>" & "Total" & "</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(totalVenda, True, 2), True, False)) & "<e>" & utilitarios.FormataMoedaBrasil(totalVenda, True, 2) & "</e>" & vbCrLf
            textoImpresso &= vbCrLf
            textoImpresso &= "</linha_simples>" & vbCrLf
            ' Ends with the full system version string in the same tag as the total label.
            textoImpresso &= "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbCrLf
            ' A fresh list replaces any earlier print content, so only this report is sent to
            ' ImprimeDocumentoNaoFiscal.
            vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao)
            vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(textoImpresso))
            ' Sent as a non-fiscal document. Any exception from building or printing is caught
            ' below, so a failure prints nothing and is logged.
            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, VesaoSistemaEnum.VendasCompleto, "", 0)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    ''' <summary>
    ''' Prints the rows of the "Comissões por Setor Atendente" view, one line per attendant, with
    ''' gross commission, percentage and net. It is reached through F9 in
    ''' eventGrdViewComissaoSetorAtendente and follows the same steps as
    ''' GerarImpressaoComissoesSetor.
    ''' </summary>
    Public Sub GerarImpressaoComissoesSetorAtendente(ByVal view As GridView)
        Try
            If view.RowCount <= 0 Then Exit Sub
            Dim textoImpresso As String
            ' The header title differs from the sector report, while the totals and footer that
            ' follow are the same.
            textoImpresso = GeraCabecalhoRelatorio("Por Setor e Atendente", False)
            Dim maxCliente As Integer = 0
            Dim maxData As Integer = 0
            Dim max_Setor As Integer = 0
            Dim totalVenda As Decimal = 0
            ' The base column fallback here is 48, not 42. Fechamento is still set to 42, so the
            ' total line is spaced for 42 columns.
            If impressor.QtdColunasBase <= 0 Then impressor.QtdColunasBase = 48
            impressor.Fechamento.QtdColunasImpressora = 42
            textoImpresso &= vbCrLf
            ' Only the attendant name is printed as the first field. Sector is not part of this
            ' printout, even though the view has a setor column.
            textoImpresso &= "Atendente      C.Bruta   Porc.     Liquido" & vbCrLf
            textoImpresso &= "</linha_simples>" & vbCrLf

            For i As Integer = 0 To view.RowCount - 1
                ' This uses the same 42-column idea with widths 10, 14, 8 and 10, matching the
                ' header above. The percentage is not trimmed, and liquido is trimmed to 14 but
                ' padded against 10, with no padding once it is longer. A percentage text longer
                ' than 8 characters with its "%" gives Space a negative count. That raises an error,
                ' which the Catch logs, and nothing is printed.
                textoImpresso &= Mid(view.GetRowCellValue(i, "nome_atendente").ToString(), 1, 9) &
                           Space(10 - Mid(view.GetRowCellValue(i, "nome_atendente").ToString(), 1, 9).Length) &
                           Space(14 - Mid(utilitarios.FormataMoedaBrasil(CDec(view.GetRowCellValue(i, "servico").ToString()), True, 2), 1, 13).Length) &
                           Mid(utilitarios.FormataMoedaBrasil(CDec(view.GetRowCellValue(i, "servico")), True, 2), 1, 13) &
                           Space(8 - Len(utilitarios.FormataMoedaBrasil(CDec(view.GetRowCellValue(i, "comissao_porcentagem").ToString()) * 100, True, 2) & "%")) &
                           utilitarios.FormataMoedaBrasil(CDec(view.GetRowCellValue(i, "comissao_porcentagem").ToString()) * 100, True, 2) & "%" &
                           Space(Math.Max(0, 10 - Mid(utilitarios.FormataMoedaBrasil(CDec(view.GetRowCellValue(i, "liquido").ToString()), True, 2), 1, 14).Length)) &
                           Mid(utilitarios.FormataMoedaBrasil(CDec(view.GetRowCellValue(i, "liquido")), True, 2), 1, 14) & vbCrLf

                ' The net total sums the full decimal values, so it can include digits cut off by
                ' the 14-character limit on each line.
                totalVenda += CDec(view.GetRowCellValue(i, "liquido").ToString())
            Next
            textoImpresso &= vbCrLf
            ' Total line, footer and printing below match GerarImpressaoComissoesSetor. Only the
            ' report title and line layout differ.
            textoImpresso &= "<n>" & "Total" & "</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(totalVenda, True, 2), True, False)) & "<e>" & utilitarios.FormataMoedaBrasil(totalVenda, True, 2) & "</e>" & vbCrLf
            textoImpresso &= vbCrLf
            textoImpresso &= "</linha_simples>" & vbCrLf
            textoImpresso &= "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbCrLf
            ' The print list is replaced again, so whatever was queued by an earlier report is
            ' dropped.
            vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao)
            vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(textoImpresso))
            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, VesaoSistemaEnum.VendasCompleto, "", 0)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Handles KeyDown on the per-attendant sector view. F9 prints the whole view, and F12 calls
    ''' DivisaoComissao for the attendant on the focused row.
    ''' </summary>
    Private Sub eventGrdViewComissaoSetorAtendente(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' The handler is attached only to GridView instances in CriaGridComissoes, so the cast
            ' is expected to succeed.
            Dim view As GridView = TryCast(sender, GridView)
            If view.RowCount <= 0 Then Exit Sub
            Dim row As DataRow = view.GetFocusedDataRow()
            If IsNothing(row) Then Exit Sub
            ' KeyData includes modifier keys, so Shift+F9 or Ctrl+F9 do not match, and only the
            ' bare key triggers the print. The whole view is printed, not just the focused row.
            If CType(e, KeyEventArgs).KeyData = Keys.F9 Then
                GerarImpressaoComissoesSetorAtendente(view)
            End If
            ' The focused DataRow must have a codigo_atendente column. An empty or non-numeric
            ' value makes CLng throw, and the Catch logs it.
            If CType(e, KeyEventArgs).KeyData = Keys.F12 Then
                DivisaoComissao(CLng(row("codigo_atendente").ToString))
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Handles KeyDown on the per-sector view, and F9 is the only key it acts on.
    ''' </summary>
    Private Sub eventGrdViewComissaoSetor(ByVal sender As Object, ByVal e As EventArgs)
        Try

            ' The key is tested first, so other keys return without reading the view.
            If CType(e, KeyEventArgs).KeyData = Keys.F9 Then
                Dim view As GridView = TryCast(sender, GridView)
                If view.RowCount <= 0 Then Exit Sub
                ' The print does not use the row, but a focused data row is still required.
                ' GetFocusedDataRow gives Nothing when, for example, a group row is focused, and
                ' then nothing is printed.
                Dim row As DataRow = view.GetFocusedDataRow()
                If IsNothing(row) Then Exit Sub
                GerarImpressaoComissoesSetor(view)
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Handles KeyDown for both the Comissões and Repiques views. Both keys act on the attendant
    ''' code of the focused data row, and F9 prints only that attendant through
    ''' GerarImpressaoComissoesCaixaAberto.
    ''' </summary>
    Private Sub eventGrdViewComissao(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim view As GridView = TryCast(sender, GridView)
            ' An empty view or a focused row with no DataRow behind it ends the handler before any
            ' key is checked.
            If view.RowCount <= 0 Then Exit Sub
            Dim row As DataRow = view.GetFocusedDataRow()
            If IsNothing(row) Then Exit Sub
            ' Unlike the per-sector handlers, F9 here passes a single attendant code instead of
            ' the view, so the printout covers one attendant.
            If CType(e, KeyEventArgs).KeyData = Keys.F9 Then
                GerarImpressaoComissoesCaixaAberto(CLng(row("codigo_atendente").ToString))
            End If
            ' F12 goes to the same DivisaoComissao call as in the per-attendant sector view, keyed
            ' by the focused row's codigo_atendente.
            If CType(e, KeyEventArgs).KeyData = Keys.F12 Then
                DivisaoComissao(CLng(row("codigo_atendente").ToString))
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

End Class
