Imports GwOffice

Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds the selector list for the current report family, so it must run after
    ''' relatorioSelecionado is set and before either print routine reads cboSelecaoRelatorio.Text.
    ''' </summary>
    Public Sub GeraSelecaoRelatorios()
        Try
            ' Clearing first stops items piling up when the family changes. A family with no Case
            ' below gets an empty list, and this routine sets no default for it.
            cboSelecaoRelatorio.Properties.Items.Clear()
            ' Each branch adds that family's variants in display order and then sets Text to the
            ' default. The default has to match one of the added strings exactly to show as a list
            ' choice.
            Select Case relatorioSelecionado
                Case CType(145, EnumGw.DescricaoPerfilEnum)
                    cboSelecaoRelatorio.Properties.Items.Add("Cupons Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Cupons Por Nº Fechamento")
                    cboSelecaoRelatorio.Properties.Items.Add("Cupons Por Nº Caixa")
                    cboSelecaoRelatorio.Properties.Items.Add("Cupons Excluídos Listagem")
                    cboSelecaoRelatorio.Text = "Cupons Listagem"

                Case CType(144, EnumGw.DescricaoPerfilEnum)
                    cboSelecaoRelatorio.Properties.Items.Add("Faturamento Por Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Faturamento Por Período Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Faturamento Por Período Agrupado")
                    cboSelecaoRelatorio.Properties.Items.Add("Faturamento Por Nº Caixa Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Faturamento Por Nº Caixa Agrupado")
                    cboSelecaoRelatorio.Properties.Items.Add("Faturamento Por Fechamento Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Faturamento Por Fechamento Agrupado")
                    cboSelecaoRelatorio.Properties.Items.Add("Faturamento Por Dia Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Faturamento Por Dia Agrupado")
                    cboSelecaoRelatorio.Properties.Items.Add("Faturamento Por Mês Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Faturamento Por Mês Agrupado")
                    cboSelecaoRelatorio.Properties.Items.Add("Faturamento Por Ano Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Faturamento Por Ano Agruapado")
                    cboSelecaoRelatorio.Properties.Items.Add("Faturamento Por Módulo Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Faturamento Por Módulo Agrupado")
                    cboSelecaoRelatorio.Text = "Faturamento Por Listagem"

                Case CType(106, EnumGw.DescricaoPerfilEnum)
                    cboSelecaoRelatorio.Properties.Items.Add("Cortesias Realizadas")
                    cboSelecaoRelatorio.Text = "Cortesias Realizadas"

                Case CType(96, EnumGw.DescricaoPerfilEnum)
                    cboSelecaoRelatorio.Properties.Items.Add("Penduras Realizadas")
                    cboSelecaoRelatorio.Properties.Items.Add("Penduras Saldo Devedor")
                    cboSelecaoRelatorio.Properties.Items.Add("Penduras com Crédito")
                    cboSelecaoRelatorio.Properties.Items.Add("Extrato por Cliente")
                    cboSelecaoRelatorio.Properties.Items.Add("Acertos de Saldo")
                    cboSelecaoRelatorio.Properties.Items.Add("Débitos Manuais")
                    cboSelecaoRelatorio.Properties.Items.Add("Crédito Realizados")
                    cboSelecaoRelatorio.Text = "Penduras Realizadas"

                Case CType(97, EnumGw.DescricaoPerfilEnum)
                    cboSelecaoRelatorio.Properties.Items.Add("Couvert por Data")
                    cboSelecaoRelatorio.Properties.Items.Add("Couvert por Hora")
                    cboSelecaoRelatorio.Properties.Items.Add("Couvert por Período")
                    cboSelecaoRelatorio.Properties.Items.Add("Couvert por Módulo")
                    cboSelecaoRelatorio.Text = "Couvert por Data"

                Case CType(109, EnumGw.DescricaoPerfilEnum)
                    cboSelecaoRelatorio.Properties.Items.Add("Troco Extra Listagem")
                    cboSelecaoRelatorio.Text = "Troco Extra Listagem"

                Case CType(100, EnumGw.DescricaoPerfilEnum)
                    cboSelecaoRelatorio.Properties.Items.Add("Pagamentos Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Retiradas Listagem")
                    cboSelecaoRelatorio.Text = "Pagamentos Listagem"

                Case CType(98, EnumGw.DescricaoPerfilEnum)
                    cboSelecaoRelatorio.Properties.Items.Add("Descontos Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Descontos Agrupado")
                    cboSelecaoRelatorio.Properties.Items.Add("Descontos Por Grupo e SubGrupo Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Descontos Por Grupo e SubGrupo Agrupado")
                    cboSelecaoRelatorio.Properties.Items.Add("Descontos Por Grupo de Descontos Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Descontos Por Grupo de Descontos Agrupado")
                    cboSelecaoRelatorio.Text = "Descontos Listagem"

                Case CType(114, EnumGw.DescricaoPerfilEnum)
                    cboSelecaoRelatorio.Properties.Items.Add("Excluídos Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Excluídos Agrupado")
                    cboSelecaoRelatorio.Properties.Items.Add("Excluídos Por Grupo e SubGrupo Agrupado")
                    cboSelecaoRelatorio.Properties.Items.Add("Excluídos Por Grupo e SubGrupo Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Excluídos Por Módulo Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Excluídos Por Módulo Agrupado")
                    cboSelecaoRelatorio.Properties.Items.Add("Excluídos Por Período Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Excluídos Por Período Agrupado")
                    cboSelecaoRelatorio.Properties.Items.Add("Desistência de Balcão Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Desistência de Balcão Agrupado")
                    cboSelecaoRelatorio.Properties.Items.Add("Desistência de Balcão Grupo e SubGrupo Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Desistência de Balcão Grupo e SubGrupo Agrupado")
                    cboSelecaoRelatorio.Text = "Excluídos Listagem"

                Case CType(92, EnumGw.DescricaoPerfilEnum)
                    cboSelecaoRelatorio.Properties.Items.Add("Listagem Insumos")
                    cboSelecaoRelatorio.Properties.Items.Add("Insumos Por Grupo e SubGrupo listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Insumos Por Fornecedor listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Insumos Pelo Produto Principal listagem")
                    cboSelecaoRelatorio.Text = "Listagem Insumos"

                Case CType(91, EnumGw.DescricaoPerfilEnum)
                    cboSelecaoRelatorio.Properties.Items.Add("Cmv listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Cmv Por Grupo e SubGrupo listagem")
                    cboSelecaoRelatorio.Text = "Cmv listagem"

                Case CType(110, EnumGw.DescricaoPerfilEnum)
                    cboSelecaoRelatorio.Properties.Items.Add("Listagem Abc")
                    cboSelecaoRelatorio.Properties.Items.Add("Grupo e SubGrupo Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Grupo e SubGrupo Agrupado")
                    cboSelecaoRelatorio.Properties.Items.Add("Grupo Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Grupo Agrupado")
                    cboSelecaoRelatorio.Properties.Items.Add("SubGrupo Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("SubGrupo Agrupado")
                    cboSelecaoRelatorio.Properties.Items.Add("Dia Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Dia Agrupado")
                    cboSelecaoRelatorio.Properties.Items.Add("Data Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Data Agrupado")
                    cboSelecaoRelatorio.Properties.Items.Add("Mês Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Mês Agrupado")
                    cboSelecaoRelatorio.Properties.Items.Add("Ano Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Ano Agrupado")
                    cboSelecaoRelatorio.Properties.Items.Add("Hora Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Hora Agrupado")
                    cboSelecaoRelatorio.Properties.Items.Add("Módulo Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Módulo Agrupado")
                    cboSelecaoRelatorio.Properties.Items.Add("Periodo Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Periodo Agrupado")
                    cboSelecaoRelatorio.Properties.Items.Add("Atendente Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Atendente Agrupado")
                    cboSelecaoRelatorio.Properties.Items.Add("Produtos Fracionados")
                    cboSelecaoRelatorio.Properties.Items.Add("Cliente Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Cliente Agrupado")
                    cboSelecaoRelatorio.Text = "Listagem Abc"

                Case CType(127, EnumGw.DescricaoPerfilEnum)
                    cboSelecaoRelatorio.Properties.Items.Add("Listagem de produtos")
                    cboSelecaoRelatorio.Properties.Items.Add("Por Grupo")
                    cboSelecaoRelatorio.Properties.Items.Add("Por SubGrupo")
                    cboSelecaoRelatorio.Properties.Items.Add("Por Grupo e SubGrupo")
                    cboSelecaoRelatorio.Properties.Items.Add("QrCode Cardápio Digital")
                    ' This family's default is the fourth item, "Por Grupo e SubGrupo", not the
                    ' first one in the list.
                    cboSelecaoRelatorio.Text = "Por Grupo e SubGrupo"

                Case CType(116, EnumGw.DescricaoPerfilEnum)
                    ' For this family Impressao80Col copies the selected text into tituloBase, so
                    ' the chosen item (for example "Comissões") becomes the printed title.
                    cboSelecaoRelatorio.Properties.Items.Add("Comissões")
                    cboSelecaoRelatorio.Properties.Items.Add("Taxas")
                    cboSelecaoRelatorio.Properties.Items.Add("Repique")
                    cboSelecaoRelatorio.Text = "Comissões"

                Case CType(115, EnumGw.DescricaoPerfilEnum)
                    cboSelecaoRelatorio.Properties.Items.Clear()
                    cboSelecaoRelatorio.Properties.Items.Add("Número de Fechamento")
                    cboSelecaoRelatorio.Properties.Items.Add("Data de Agrupado e Cartão")
                    cboSelecaoRelatorio.Properties.Items.Add("Data Agrupado")
                    cboSelecaoRelatorio.Properties.Items.Add("Data Desagrupado e Cartão")
                    cboSelecaoRelatorio.Properties.Items.Add("Data Desagrupado")

                    ' The default here is "Data Agrupado", the third of the five items.
                    cboSelecaoRelatorio.Text = "Data Agrupado"

                Case CType(117, EnumGw.DescricaoPerfilEnum)
                    cboSelecaoRelatorio.Properties.Items.Clear()
                    cboSelecaoRelatorio.Properties.Items.Add("Listagem Transferência")
                    cboSelecaoRelatorio.Text = "Listagem Transferência"
                Case CType(118, EnumGw.DescricaoPerfilEnum)
                    cboSelecaoRelatorio.Properties.Items.Clear()
                    cboSelecaoRelatorio.Properties.Items.Add("Listagem Desbloqueados")
                    cboSelecaoRelatorio.Properties.Items.Add("Listagem Bloqueados")
                    cboSelecaoRelatorio.Text = "Listagem Desbloqueados"

                Case CType(93, EnumGw.DescricaoPerfilEnum)
                    cboSelecaoRelatorio.Properties.Items.Clear()
                    cboSelecaoRelatorio.Properties.Items.Add("Calculo Parcial Listagem")
                    cboSelecaoRelatorio.Text = "Calculo Parcial Listagem"

                Case CType(94, EnumGw.DescricaoPerfilEnum)
                    cboSelecaoRelatorio.Properties.Items.Clear()
                    cboSelecaoRelatorio.Properties.Items.Add("Mapa Salão Listagem")
                    cboSelecaoRelatorio.Properties.Items.Add("Mapa Salão Excluídos Listagem")
                    cboSelecaoRelatorio.Text = "Mapa Salão Listagem"

                Case CType(81, EnumGw.DescricaoPerfilEnum)
                    ' Only this branch changes the layout caption. The other branches leave
                    ' lciSelecaoRelatorio.Text as it already was.
                    lciSelecaoRelatorio.Text = "Nº do Caixa"
                    cboSelecaoRelatorio.Properties.Items.Clear()

                    ' The list holds the cash register numbers returned by
                    ' ObterNumerosCaixaVendasRealizadasPdv. Each one is added as its ToString
                    ' text, so Impressao40Col can detect a single register with IsNumeric.
                    Dim aux = mdl_formularios.vendasFuncoes.ObterNumerosCaixaVendasRealizadasPdv()
                    For Each indice In aux
                        cboSelecaoRelatorio.Properties.Items.Add(indice.ToString)
                    Next

                    cboSelecaoRelatorio.Properties.Items.Add("TODOS")
                    cboSelecaoRelatorio.SelectedItem = "TODOS"

            End Select
        Catch ex As Exception
            ' When an exception is logged here, the list may keep only the items added before the
            ' failure.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the grid in 80-column layout, with a title from tituloBase &amp; tituloRelatorio, a
    ''' period line built from the filters, and optionally the chart.
    ''' </summary>
    Public Sub Impressao80Col()
        Try
            ' An empty grid ends the routine before any menu or panel state is changed.
            If grdViewRelatorio.RowCount <= 0 Then Exit Sub
            Dim PeriodoData As String = ""
            ' With hours off, the line joins only the two dates and ends in "(Data Sistema)", for
            ' example "Data Inicial <start> à <end> (Data Sistema)". With hours on, each date is
            ' followed by its time and the suffix is "(Data Lançamento)".
            If chkHabilitaHora.Checked = False Then
                PeriodoData = "Data Inicial " & dtpDataInicial.EditValue & " à " & dtpDataFinal.EditValue & " (Data Sistema)"
            Else
                ' The & operator turns the date EditValues into text. The times use
                ' EditValue.ToString, so an empty time editor raises an exception, which the Catch
                ' below logs.
                PeriodoData = "Data Inicial " & dtpDataInicial.EditValue & " " & tseHoraInicial.EditValue.ToString & " à " & dtpDataFinal.EditValue & " " & tseHoraFinal.EditValue.ToString & " (Data Lançamento)"
            End If

            ' Only families 116 and 81 change the title or period here. Case 81 compares
            ' relatorioSelecionado directly with the number 81.
            Select Case relatorioSelecionado
                Case CType(116, EnumGw.DescricaoPerfilEnum)
                    tituloBase = cboSelecaoRelatorio.Text
                    tituloRelatorio = ""
                Case 81
                    ' For 81 the whole period line is replaced by "Caixa em Aberto", so the date
                    ' filters do not appear on that printout.
                    PeriodoData = "Caixa em Aberto"
                    tituloBase = ""

            End Select

            ' Only families 116 and 81 reset tituloBase before this join. For the others, the
            ' printed title joins the value tituloBase holds with tituloRelatorio.
            Dim tituloImpressao As String = tituloBase & tituloRelatorio
            ' The print menu item is disabled while the document is built and turned back on in
            ' both the normal path and the Catch. The filter nav pane is collapsed before
            ' printing.
            tcMenu.Groups(0).Items(2).Enabled = False
            nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Collapsed
            ' The chart is passed only if the chart layout item's Visibility equals 0, the chart
            ' has at least one series and "don't print chart" is unchecked. And evaluates all
            ' three operands. In every other case Nothing is passed, and modoPaisagem is forwarded
            ' either way.
            If lciGrafico.Visibility = 0 And chcGrafico.Series.Count > 0 And chkNaoImprimirGrafico.Checked = False Then
                funcoesLocais.ImpressaoDocumento80Col(grdControlRelatorio, grdViewRelatorio, tituloImpressao, PeriodoData, chcGrafico, modoPaisagem)
            Else
                funcoesLocais.ImpressaoDocumento80Col(grdControlRelatorio, grdViewRelatorio, tituloImpressao, PeriodoData, Nothing, modoPaisagem)
            End If
            tcMenu.Groups(0).Items(2).Enabled = True
        Catch ex As Exception
            ' Turning the item back on here keeps a failed print from leaving the menu button
            ' disabled.
            tcMenu.Groups(0).Items(2).Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Prints in 40-column layout by sending each report family to its own print routine. Family 81
    ''' first assembles the sales-by-product and receipts tables.
    ''' </summary>
    Public Sub Impressao40Col()
        ' This variable gets a value only inside the 81 branch. If cboStatus holds a text other
        ' than the three handled below, it keeps the enum's default value.
        Dim OpcaoConsulta As TorvaBex.OpcaoConsultaRelatorioVendas
        Try
            If grdViewRelatorio.RowCount <= 0 Then Exit Sub
            ' This routine locks menu item 3, while Impressao80Col locks item 2. Item 3 is enabled
            ' again at the end and in the Catch.
            tcMenu.Groups(0).Items(3).Enabled = False
            nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Collapsed

            Select Case relatorioSelecionado
                Case 81
                    ' The status text picks the sales query option. For example, "VENDA PENDENTE"
                    ' selects RESUMO_GERAL_CAIXA_PENDENTE.
                    Select Case cboStatus.Text
                        Case "BAIXA REALIZADA"
                            OpcaoConsulta = TorvaBex.OpcaoConsultaRelatorioVendas.RESUMO_GERAL_CAIXA
                        Case "VENDA PENDENTE"
                            OpcaoConsulta = TorvaBex.OpcaoConsultaRelatorioVendas.RESUMO_GERAL_CAIXA_PENDENTE
                        Case "TODAS"
                            OpcaoConsulta = TorvaBex.OpcaoConsultaRelatorioVendas.RESUMO_GERAL_CAIXA_TODAS
                    End Select
                    ' Loads products sold for the chosen status, grouped by product code. This
                    ' query always runs, even when a single register chosen below replaces its
                    ' result.
                    Dim Produtos As DataTable = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsulta, TorvaBex.opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, False, True, "", 0, "")
                    Dim RecebimentoCaixa As DataTable
                    ' Receipts are loaded only when settled sales are included, and always with
                    ' the RESUMO_GERAL_CAIXA option, even for "TODAS". With only pending sales selected,
                    ' an empty table is printed instead.
                    If cboStatus.Text = "BAIXA REALIZADA" Or cboStatus.Text = "TODAS" Then
                        RecebimentoCaixa = vendasFuncoes.Relatorios.Recebimentos.CarregaRecebimentos(TorvaBex.OpcaoConsultaRelatorioVendas.RESUMO_GERAL_CAIXA, TorvaBex.OpcaoAgrupamentoReccebimentosEnum.LISTAGEM_SEM_AGRUPAMENTO, False, False)
                    Else
                        RecebimentoCaixa = New DataTable
                    End If
                    If cboSelecaoRelatorio.Text <> "TODOS" Then
                        If IsNumeric(cboSelecaoRelatorio.Text) Then
                            Dim ds = GeraResumoMovimento()
                            Produtos = ds.Tables("Produtos Vendidos")
                            RecebimentoCaixa = ds.Tables("Recebimentos")
                        End If
                    End If
                    ' The receipts table is passed first and the products table second.
                    GeraImpressaoResumoMovimentoCaixaAberto(RecebimentoCaixa, Produtos)

                Case CType(131, EnumGw.DescricaoPerfilEnum)
                    GeraImpressaoDesconto()
                Case CType(123, EnumGw.DescricaoPerfilEnum)
                    GeraImpressaoObservacao()
                Case CType(127, EnumGw.DescricaoPerfilEnum)
                    GeraImpressaoProdutos()
                ' Case 41 has no body, and VB's Select Case does not fall through to the next
                ' Case. So family 41 prints nothing and only re-enables the menu item.
                Case CType(41, EnumGw.DescricaoPerfilEnum)
                Case CType(126, EnumGw.DescricaoPerfilEnum)
                    GeraImpressaoGrupoSubGrupo()
                Case CType(124, EnumGw.DescricaoPerfilEnum)
                    GeraImpressaoOperadores()
                Case CType(16, EnumGw.DescricaoPerfilEnum)
                    ' Families 16 and 128 both use GeraImpressaoPerfil.
                    GeraImpressaoPerfil()
                Case CType(130, EnumGw.DescricaoPerfilEnum)
                    GeraImpressaoSetorimpressao()
                Case CType(129, EnumGw.DescricaoPerfilEnum)
                    GeraImpressaoUnidade()
                Case CType(128, EnumGw.DescricaoPerfilEnum)
                    GeraImpressaoPerfil()
                Case CType(125, EnumGw.DescricaoPerfilEnum)
                    GerarImpressaoFormasRecebimento()
                Case CType(110, EnumGw.DescricaoPerfilEnum)
                    GerarImpressaoProdutosVendidos()
                Case CType(97, EnumGw.DescricaoPerfilEnum)
                    GerarImpressaoCouvert()
                Case CType(144, EnumGw.DescricaoPerfilEnum)
                    GerarImpressaoFaturamento()
                Case CType(145, EnumGw.DescricaoPerfilEnum)
                    GerarImpressaoCupons()
                Case CType(96, EnumGw.DescricaoPerfilEnum)
                    GerarImpressaoPenduras()
                Case CType(106, EnumGw.DescricaoPerfilEnum)
                    GerarImpressaoCortesia()
                Case CType(91, EnumGw.DescricaoPerfilEnum)
                    GerarImpressaoCMV()
                Case CType(92, EnumGw.DescricaoPerfilEnum)
                    GerarImpressaoInsumos()
                Case CType(100, EnumGw.DescricaoPerfilEnum)
                    GerarImpressaoPagamentosRetiradas()
                Case CType(98, EnumGw.DescricaoPerfilEnum)
                    GerarImpressaoDescontosRealizados()
                Case CType(109, EnumGw.DescricaoPerfilEnum)
                    GerarImpressaoTrocoExtra()
                Case CType(114, EnumGw.DescricaoPerfilEnum)
                    GerarImpressaoProdutosExcluidos()
                Case CType(71, EnumGw.DescricaoPerfilEnum)
                    ' Families 71 and 116 share GerarImpressaoComissoesCaixaAberto, and both pass
                    ' 0.
                    GerarImpressaoComissoesCaixaAberto(0)
                Case CType(117, EnumGw.DescricaoPerfilEnum)
                    GerarImpressaoTransferenciasMesa()
                Case CType(116, EnumGw.DescricaoPerfilEnum)
                    GerarImpressaoComissoesCaixaAberto(0)
                Case CType(115, EnumGw.DescricaoPerfilEnum)
                    GerarImpressaoAgrupamento()
                Case CType(118, EnumGw.DescricaoPerfilEnum)
                    GerarImpressaoRelatorioBloqueados()
                Case CType(93, EnumGw.DescricaoPerfilEnum)
                    GerarImpressaoRelatorioCalculoParcial()
                Case CType(94, EnumGw.DescricaoPerfilEnum)
                    GerarImpressaoRelatorioMapaSalaoConfig()
            End Select
            ' A family with no Case also reaches this line, so the item is enabled again even when
            ' nothing was printed.
            tcMenu.Groups(0).Items(3).Enabled = True

        Catch ex As Exception
            ' Re-enabling the item in the Catch keeps a failed print from leaving the menu item
            ' disabled before the error is logged.
            tcMenu.Groups(0).Items(3).Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

End Class
