' Defines three builders that fill the form's shared report grid (grdViewRelatorio inside
' grdControlRelatorio) with the column layout of one product report each: items sold with their
' inputs, excluded items, and discounted items. Each builder calls utilitarios.CriaColunaGridGeral
' once per column, in a fixed sequence, passing a codigo value, a caption, a format type and
' optional flags, and then best-fits the widths. The exclusion and discount builders also read the
' caption selected in cboSelecaoRelatorio to choose the UseTotal value for their final reason
' column. An exception stops the rest of a build and is passed to funcoesLocais.GravaErroGeral
' without being rethrown.
Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the columns for the products-sold/inputs report: code, name, group, subgroup,
    ''' purchase value, quantity, unit, total, supplier and the main sold product. Unlike the other
    ''' two builders, this method checks no report caption, so it produces the same set whichever
    ''' report is selected.
    ''' </summary>
    Public Sub CriaGridProdutosVendidosInsumos()
        Try
            ' The code column is the only call here with True as the third argument. It carries a
            ' long positional list ending in True, 0, False, True, False, True, which the other
            ' two builders repeat word for word. Changing one copy alone makes the code column
            ' differ between reports.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, True,
                                            "codigo_produto",
                                            "Código",
                                            DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, True, "", True, 0, False, True, False, True)
            ' Positional arguments follow the order shown by the named calls further down: the
            ' fourth is codigo, the fifth desc and the sixth FormatoColuna. FormatType.None leaves
            ' the description unformatted.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "nome_produto",
                                            "Descrição",
                                            DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "grupo",
                                            "Grupo")
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "subgrupo",
                                            "SubGrupo")
            ' "{0:c2}" is the standard .NET currency format with two decimals. A purchase value of
            ' 12.5 shows as 12.50 with the current culture's symbol and separators, for example R$
            ' 12,50 under pt-BR.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "valor_compra",
                                            "Valor Compra",
                                            DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}")
            ' Quantity gets Numeric with no format string, so its display pattern is whatever
            ' CriaColunaGridGeral applies when none is given.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "qtd",
                                            "Quantidade",
                                            DevExpress.Utils.FormatType.Numeric)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "und",
                                            "Und")
            ' Total repeats the currency pattern but, unlike Valor Compra, passes an extra True
            ' after the format string. The same trailing True appears on every money-amount column
            ' in the other builders (subtotal, discounts, surcharge, total), while unit values and
            ' percentages omit it.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "total",
                                            "Total",
                                            DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True)
            ' The supplier and sold-product columns name only UseAgrupaFormula:=False, so every
            ' other optional argument keeps its default.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "fantasia_fornecedor",
                                            "Fornecedor",
                                            UseAgrupaFormula:=False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "nome_produto_principal",
                                            "Produto Vendido",
                                            UseAgrupaFormula:=False)
            ' Best fit runs once, after all columns exist, so widths are measured against the full
            ' set. An exception in any earlier call jumps to the Catch and skips both the
            ' remaining columns and this sizing.
            grdViewRelatorio.BestFitColumns()
        Catch ex As Exception
            ' The exception is handed over with True and not rethrown. A caller cannot tell a
            ' failed build from a complete one, and may go on to use a grid holding only part of
            ' its columns.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the columns for the excluded-items and counter-abandonment reports. It records when
    ''' the item was sold and excluded, who was involved (operator, attendant, manager), where
    ''' (module, period, order number) and the money breakdown. It finishes with a reason column
    ''' whose UseTotal depends on the selected caption.
    ''' </summary>
    Public Sub CriaGridProdutosExcluidos()
        Try
            ' Starts as False, so every caption not listed in the Select Case below passes
            ' UseTotal:=False for the reason column.
            Dim useMotivo As Boolean = False
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, True,
                                            "codigo_produto",
                                            "Código",
                                            DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, True, "", True, 0, False, True, False, True)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "descricao_produto",
                                            "Descrição",
                                            DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "grupo",
                                            "Grupo")
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "subgrupo",
                                            "SubGrupo")
            ' Both timestamp columns use FormatType.Custom with no format string in the call, so
            ' the date-time pattern shown depends on how CriaColunaGridGeral handles Custom.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "datahora_pedido",
                                            "Data Venda",
                                            DevExpress.Utils.FormatType.Custom, UseAgrupaFormula:=False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "datahora_exclusao",
                                            "Data Exclusão",
                                            DevExpress.Utils.FormatType.Custom, UseAgrupaFormula:=False)
            ' The operator code and name columns name only UseAgrupaFormula, while the attendant,
            ' manager, module, period and order-number columns below also pass UseTotal:=False.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "codigo_operador",
                                            "Código Operador",
                                            DevExpress.Utils.FormatType.Numeric, UseAgrupaFormula:=False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "nome_operador",
                                            "Nome Operador", UseAgrupaFormula:=False)
            ' From here through Nº Pedido, every descriptive column passes both
            ' UseAgrupaFormula:=False and UseTotal:=False.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            codigo:="codigo_atendente",
                                            desc:="Código Atendente",
                                            FormatoColuna:=DevExpress.Utils.FormatType.Numeric, UseAgrupaFormula:=False, UseTotal:=False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "nome_atendente",
                                            "Nome Atendente", UseAgrupaFormula:=False, UseTotal:=False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "codigo_gerente",
                                            "Código Gerente",
                                            DevExpress.Utils.FormatType.Numeric, False, UseAgrupaFormula:=False, UseTotal:=False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "nome_gerente",
                                            "Nome Gerente", UseAgrupaFormula:=False, UseTotal:=False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "modulo",
                                            "Módulo", UseAgrupaFormula:=False, UseTotal:=False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "periodo",
                                            "Período", UseAgrupaFormula:=False, UseTotal:=False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "numero_pedido",
                                            "Nº Pedido", DevExpress.Utils.FormatType.Numeric, UseAgrupaFormula:=False, UseTotal:=False)
            ' The unit value is currency-formatted but without the trailing True that the
            ' subtotal, discount, surcharge and total columns pass.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "valor_unitario",
                                            "V.Unitário",
                                            DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}")
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "quantidade",
                                            "Quantidade",
                                            DevExpress.Utils.FormatType.Numeric)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "unidade_venda",
                                            "Und")
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "subtotal",
                                            "SubTotal",
                                            DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "desconto",
                                            "Desconto",
                                            DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "acrescimo",
                                            "Acréscimo",
                                            DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "total",
                                            "Total",
                                            DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True)
            ' "{0:p2}" is the .NET percent format, which multiplies by 100 and keeps two decimals.
            ' A stored 0.125 shows as 12.50 %, so the data must hold fractions; a stored 12.5
            ' would display as 1,250.00 %.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "porcentagem",
                                            "%",
                                            DevExpress.Utils.FormatType.Numeric, False, True, "{0:p2}")

            ' Only the captions below, all ending in Listagem, set useMotivo. Any other caption,
            ' including an empty one, falls to the empty Case Else and leaves it False.
            Select Case cboSelecaoRelatorio.Text
                ' The match is against the combo's displayed text, so these strings must stay
                ' identical to the cboSelecaoRelatorio items, accents and spacing included. A
                ' reworded item silently stops matching and passes UseTotal False.
                Case "Excluídos Listagem",
                     "Excluídos Por Grupo e SubGrupo Listagem",
                     "Excluídos Por Módulo Listagem",
                     "Excluídos Por Período Listagem",
                     "Desistência de Balcão Listagem",
                     "Desistência de Balcão Grupo e SubGrupo Listagem"
                    useMotivo = True
                Case Else
            End Select
            ' The reason column is created for every caption, last of all; useMotivo changes only
            ' the UseTotal value it receives.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "motivo_exclusao",
                                            "Motivo", UseAgrupaFormula:=False, UseTotal:=useMotivo)
            ' Sizing happens after the reason column, so its width is counted too.
            grdViewRelatorio.BestFitColumns()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the columns for the discount reports. It mirrors the exclusion layout but takes the
    ''' timestamp, operator and manager from desconto_* fields. It adds the discount group, the
    ''' typed percentage and the manual discount, and ends with a caption-dependent reason column.
    ''' </summary>
    Public Sub CriaGridProdutosDescontos()
        Try
            ' Defaults to False and is turned on only by the three discount listing captions
            ' checked below.
            Dim useMotivo As Boolean = False
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, True,
                                            "codigo_produto",
                                            "Código",
                                            DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, True, "", True, 0, False, True, False, True)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "descricao_produto",
                                            "Descrição",
                                            DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "grupo",
                                            "Grupo")
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "subgrupo",
                                            "SubGrupo")
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "datahora_pedido",
                                            "Data Venda",
                                            DevExpress.Utils.FormatType.Custom, UseAgrupaFormula:=False)
            ' The discount timestamp, operator and manager come from desconto_* fields, while the
            ' attendant columns reuse the same codigo_atendente and nome_atendente fields as the
            ' exclusion report.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                             codigo:="desconto_datahora",
                                             desc:="Data Desconto",
                                             FormatoColuna:=DevExpress.Utils.FormatType.Custom, UseAgrupaFormula:=False)

            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            codigo:="desconto_codigo_operador",
                                            desc:="Código Operador",
                                            FormatoColuna:=DevExpress.Utils.FormatType.Numeric, UseAgrupaFormula:=False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            codigo:="desconto_nome_operador",
                                            desc:="Nome Operador", UseAgrupaFormula:=False, UseTotal:=False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            codigo:="codigo_atendente",
                                            desc:="Código Atendente",
                                            FormatoColuna:=DevExpress.Utils.FormatType.Numeric, UseAgrupaFormula:=False, UseTotal:=False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "nome_atendente",
                                            "Nome Atendente", UseAgrupaFormula:=False, UseTotal:=False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            codigo:="desconto_codigo_gerente",
                                            desc:="Código Gerente",
                                            FormatoColuna:=DevExpress.Utils.FormatType.Numeric, UseAgrupaFormula:=False, UseTotal:=False)
            ' Unlike the neighbouring attendant, manager-code, module and period columns, the
            ' manager name here passes no UseTotal, so it receives that parameter's default.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            codigo:="desconto_nome_gerente",
                                            desc:="Nome Gerente", UseAgrupaFormula:=False)
            ' desconto_grupo is separate from grupo, the product group created above, and both
            ' columns appear in this report.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "desconto_grupo",
                                            "Grupo do Desconto", UseAgrupaFormula:=False, UseTotal:=False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "modulo",
                                            "Módulo", UseAgrupaFormula:=False, UseTotal:=False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "periodo",
                                            "Período", UseAgrupaFormula:=False, UseTotal:=False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "numero_pedido",
                                            "Nº Pedido", DevExpress.Utils.FormatType.Numeric, UseAgrupaFormula:=False, UseTotal:=False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "valor_unitario",
                                            "V.Unitário",
                                            DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}")
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "quantidade",
                                            "Quantidade",
                                            DevExpress.Utils.FormatType.Numeric)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "unidade_venda",
                                            "Und")
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "subtotal",
                                            "SubTotal",
                                            DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True)
            ' The typed discount uses the percent pattern. A 10% discount stored as 0.1 reads
            ' 10.00 %, while a value stored as 10 would read 1,000.00 %.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "desconto_valor_digitado",
                                            "% Informada",
                                            DevExpress.Utils.FormatType.Numeric, False, True, "{0:p2}")
            ' Manual discount and total discount are separate money columns, both with the
            ' trailing True. Desconto Total is bound to the same desconto field that the exclusion
            ' report labels Desconto.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "desconto_manual",
                                            "Desconto Manual",
                                            DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "desconto",
                                            "Desconto Total",
                                            DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "acrescimo",
                                            "Acréscimo",
                                            DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "total",
                                            "Total",
                                            DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            "porcentagem",
                                            "%",
                                            DevExpress.Utils.FormatType.Numeric, False, True, "{0:p2}")

            ' Three listing captions enable useMotivo, and each must match its combo item exactly,
            ' just as the exclusion captions must.
            Select Case cboSelecaoRelatorio.Text
                Case "Descontos Listagem",
                     "Descontos Por Grupo e SubGrupo Listagem",
                     "Descontos Por Grupo de Descontos Listagem"
                    useMotivo = True
                Case Else
            End Select
            ' The reason here reads desconto_motivo, whereas the exclusion builder uses
            ' motivo_exclusao. It is created for every caption, with only UseTotal varying.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False,
                                            codigo:="desconto_motivo",
                                            desc:="Motivo", UseAgrupaFormula:=False, UseTotal:=useMotivo)
            ' Sizing happens after the reason column, so its width is included.
            grdViewRelatorio.BestFitColumns()
        Catch ex As Exception
            ' As in the other builders, the exception is logged through GravaErroGeral and
            ' swallowed, leaving any columns added before the failure in place.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

End Class
