' Builds two column layouts for the shared report grid (grdViewRelatorio inside
' grdControlRelatorio): one listing courtesy entries and one listing billing amounts by kind of
' payment. Each method adds its columns one by one through
' mdl_formularios.utilitarios.CriaColunaGridGeral, in display order, and then sizes them with
' BestFitColumns. Any exception is passed to GravaErroGeral, so a failure partway through leaves
' the grid with only the columns added before it.
Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub CriaGridCortesias()

        Try

            With mdl_formularios.utilitarios

                ' The first column in each layout is the only call that passes True as the third
                ' argument. It also ends with a different flag set (False, True, False, True) from
                ' every other column.
                .CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, True, "id", "Id", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, True, "", True, 0, False, True, False, True)
                .CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "codigo_cliente", "Código", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False)
                .CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "nomeClienteCodigo", "Nome Cliente", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False)
                .CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "identificacao", "Telefone", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False)
                ' datahora uses FormatType.Custom with an empty format string, while data_base in
                ' the billing layout uses FormatType.DateTime.
                .CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "datahora", "Data", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False)
                .CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "nome_operador", "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False)
                .CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "periodo", "Período", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False)
                .CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "modulo", "Módulo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False)
                .CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "numero_fechamento", "Nº Fechamento", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False)
                .CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "numero_pedido", "Nº Pedido", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False)
                ' "{0:c2}" shows currency with two decimals in the current culture, so 1234.5
                ' prints as that culture's symbol followed by 1234.50 with its own separators.
                .CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "total", "Total Conta", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False)
                ' Of the two currency columns, only this one passes True in the argument that
                ' follows the format string. The Valor column of the billing layout does the same.
                .CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "valor_cortesia", "Valor Cortesia", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False)
                ' These fonts apply only to printing, where rows and headers drop to 6-point
                ' regular. The header line reads the family from the row font that was just
                ' replaced, so both end up in the same family.
                grdViewRelatorio.AppearancePrint.Row.Font = New Font(grdViewRelatorio.AppearancePrint.Row.Font.FontFamily.Name, 6, FontStyle.Regular)
                grdViewRelatorio.AppearancePrint.HeaderPanel.Font = New Font(grdViewRelatorio.AppearancePrint.Row.Font.FontFamily.Name, 6, FontStyle.Regular)
                ' This runs only after every column has been created, so all of them are sized.
                grdViewRelatorio.BestFitColumns()

            End With


        Catch ex As Exception

            ' Logging stops the remaining columns from being added, and BestFitColumns is skipped.
            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub
    ''' <summary>
    ''' The billing layout has ten columns, with period as the lead column.
    ''' </summary>
    Public Sub CriaGridFaturamento()

        Try

            With mdl_formularios.utilitarios

                .CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, True, "periodo", "Período", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0, False, True, False, True)
                ' The columns from modulo through anoSistema pass False in the eleventh argument,
                ' while descricao and the columns after it pass True.
                .CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "modulo", "Módulo", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False)
                .CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "numero_caixa", "Nº Caixa", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, False, False, False)
                .CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "numero_fechamento", "Nº Fechamento", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, False, False, False)
                .CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "data_base", "Data", DevExpress.Utils.FormatType.DateTime, False, True, "", False, False, True, False, "", True, 0, True, False, False, False)
                .CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "mesSistema", "Mês", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, False, False, False)
                .CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "anoSistema", "Ano", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, False, False, False)
                .CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "descricao", "Espécie", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False)
                .CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "valor", "Valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False)
                ' "{0:p2}" multiplies the value by 100, so 0.125 shows as 12.50 %. porcentagem
                ' must therefore hold a fraction, not a percentage.
                .CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "porcentagem", "%", DevExpress.Utils.FormatType.Numeric, False, True, "{0:p2}", False, True, True, False, "", True, 0, True, False, False, False)
                ' This layout does not change the print fonts, so it prints with whatever print
                ' appearance the grid already has.
                grdViewRelatorio.BestFitColumns()

            End With


        Catch ex As Exception

            ' Same handling as in the courtesy layout: the exception is logged and any remaining
            ' columns are not created.
            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub
End Class
