' Runs the sales report chosen on this form. It first checks the date range (and the time range,
' when enabled) typed into the filter controls. It then copies the store id, dates and times into
' six parameter objects under vendasFuncoes.Relatorios and calls a generator routine. The
' generator is chosen twice in a row: once by the relatorioSelecionado enum and once by the
' caption in cboSelecaoRelatorio, so one call can run two generators. Any exception is caught and
' passed to funcoesLocais.GravaErroGeral instead of reaching the caller.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports GwOffice
Imports GwOfficeFuncoes
Imports TorvaBex.RelatorioCamposExibidos

Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Needs licenca.Cliente to hold at least one entry, because every parameter object takes its
    ''' store id from Cliente(0). Both relatorioSelecionado and cboSelecaoRelatorio.Text must
    ''' already be set, since they are read only at dispatch time.
    ''' </summary>
    Public Sub CarregaRelatorioProdutosVendidos()

        Try
            ' Turns on the expand/collapse buttons for grid groups, so the grouped ("Agrupado")
            ' layouts chosen below can be opened and closed.
            grdViewRelatorio.OptionsView.ShowGroupExpandCollapseButtons = True

            'Configuração dos parametros para o filtro
            vendasFuncoes.Relatorios.VendasProdutos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            'Consulta dos dados
            nbcFiltro.OptionsNavPane.NavPaneState = 0
            ' These two UI changes happen before validation. On an early Exit Sub the nav pane
            ' stays at state 0 and the chart item stays visible.
            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            ' IsDate is false for a null or non-date EditValue. In that case the method shows a
            ' message, moves focus to the bad editor and returns without changing any report
            ' parameters.
            If Not IsDate(dtpDataInicial.EditValue) Then
                MsgBox("Data inicial inválida!", vbCritical, "Cydarel")
                dtpDataInicial.Focus()
                Exit Sub
            End If

            If Not IsDate(dtpDataFinal.EditValue) Then
                MsgBox("Data final inválida!", vbCritical, "Cydarel")
                dtpDataFinal.Focus()
                Exit Sub
            End If

            ' Compares dates only, so equal start and end dates pass. A range within a single day
            ' is allowed here and left to the time check below.
            If CDate(dtpDataInicial.EditValue) > CDate(dtpDataFinal.EditValue) Then
                MsgBox("Data inicial superior a data final!", vbCritical, "Cydarel")
                dtpDataInicial.Focus()
                Exit Sub
            End If


            ' With hours enabled, date and time are joined as text and parsed again, so a same-day
            ' range is checked by time. For example, 10:00 to 09:00 on one date is rejected, while
            ' 09:00 to 10:00 passes. A time or date text that cannot be parsed throws and is
            ' handled by the Catch block.
            If chkHabilitaHora.Checked = True Then
                If CDate(dtpDataInicial.EditValue & " " & tseHoraInicial.EditValue.ToString) > CDate(dtpDataFinal.EditValue & " " & tseHoraFinal.EditValue.ToString) Then
                    MsgBox("Data inicial superior a data final!", vbCritical, "Cydarel")
                    dtpDataInicial.Focus()
                    Exit Sub
                End If
            End If


            ' The times are assigned whether or not chkHabilitaHora is checked. Any use of the
            ' checkbox state to ignore them is left to the code that reads these parameters.
            vendasFuncoes.Relatorios.VendasProdutos.DataInicial = dtpDataInicial.EditValue
            vendasFuncoes.Relatorios.VendasProdutos.DataFinal = dtpDataFinal.EditValue
            vendasFuncoes.Relatorios.VendasProdutos.HoraInicial = tseHoraInicial.EditValue
            vendasFuncoes.Relatorios.VendasProdutos.HoraFinal = tseHoraFinal.EditValue


            'Configuração dos parametros para o Pagamentos
            vendasFuncoes.Relatorios.PagamentosRetiradas.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            'Consulta dos dados

            vendasFuncoes.Relatorios.PagamentosRetiradas.DataInicial = dtpDataInicial.EditValue
            ' Every parameter object gets the same store id and the same date and time range. A
            ' generator that reads more than one of them therefore works over one consistent
            ' period.
            vendasFuncoes.Relatorios.PagamentosRetiradas.DataFinal = dtpDataFinal.EditValue
            vendasFuncoes.Relatorios.PagamentosRetiradas.HoraInicial = tseHoraInicial.EditValue
            vendasFuncoes.Relatorios.PagamentosRetiradas.HoraFinal = tseHoraFinal.EditValue

            'Configuração dos parametros para o Troco
            vendasFuncoes.Relatorios.Troco.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            'Consulta dos dados

            vendasFuncoes.Relatorios.Troco.DataInicial = dtpDataInicial.EditValue
            vendasFuncoes.Relatorios.Troco.DataFinal = dtpDataFinal.EditValue
            vendasFuncoes.Relatorios.Troco.HoraInicial = tseHoraInicial.EditValue
            vendasFuncoes.Relatorios.Troco.HoraFinal = tseHoraFinal.EditValue

            'Configuração dos parametros para o relatório penduras
            vendasFuncoes.Relatorios.Penduras.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            'Consulta dos dados

            vendasFuncoes.Relatorios.Penduras.DataInicial = dtpDataInicial.EditValue
            vendasFuncoes.Relatorios.Penduras.DataFinal = dtpDataFinal.EditValue
            vendasFuncoes.Relatorios.Penduras.HoraInicial = tseHoraInicial.EditValue
            vendasFuncoes.Relatorios.Penduras.HoraFinal = tseHoraFinal.EditValue

            'Configuração dos parametros para cortesias
            vendasFuncoes.Relatorios.Cortesias.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            'Consulta dos dados

            vendasFuncoes.Relatorios.Cortesias.DataInicial = dtpDataInicial.EditValue
            vendasFuncoes.Relatorios.Cortesias.DataFinal = dtpDataFinal.EditValue
            vendasFuncoes.Relatorios.Cortesias.HoraInicial = tseHoraInicial.EditValue
            vendasFuncoes.Relatorios.Cortesias.HoraFinal = tseHoraFinal.EditValue


            'Configuração dos parametros para os recebimentos
            vendasFuncoes.Relatorios.Recebimentos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            'Consulta dos dados

            vendasFuncoes.Relatorios.Recebimentos.DataInicial = dtpDataInicial.EditValue
            vendasFuncoes.Relatorios.Recebimentos.DataFinal = dtpDataFinal.EditValue
            vendasFuncoes.Relatorios.Recebimentos.HoraInicial = tseHoraInicial.EditValue
            vendasFuncoes.Relatorios.Recebimentos.HoraFinal = tseHoraFinal.EditValue

            ' First dispatch, keyed on the screen profile. There is no Case Else, so other
            ' profiles do nothing here, and the caption-based Select below always runs next.
            Select Case relatorioSelecionado

                Case EnumGw.DescricaoPerfilEnum.TelaPrevisaoMovimento
                    GeraResumoMovimento()

                Case EnumGw.DescricaoPerfilEnum.TelaCuponsVinculados
                    CuponsRelatorio()

                Case EnumGw.DescricaoPerfilEnum.TelaFaturamento
                    FaturamentoRelatorio()

            End Select

            ' Second dispatch, keyed on the visible caption. Each Case string must match the combo
            ' item text exactly, including accents and letter case (for example "Periodo" without
            ' an accent and "listagem" in lower case). A caption with no matching Case runs no
            ' generator.
            Select Case cboSelecaoRelatorio.Text

                ' Eight date-based captions share one routine without any argument. Any difference
                ' between these layouts must come from state that ProdutosVendidosPorDataMes reads
                ' itself.
                Case "Data Listagem", "Data Agrupado", "Mês Listagem", "Mês Agrupado", "Ano Listagem", "Ano Agrupado", "Dia Listagem", "Dia Agrupado"
                    ProdutosVendidosPorDataMes()

                Case "Cortesias Realizadas"
                    CortesiasRealizadas()

                ' Eight pendura captions, from pending to manual debits, go to the same routine
                ' with no argument. Renaming one of these captions in the combo means updating
                ' this list too.
                Case "Penduras Realizadas", "Penduras Pendentes", "Extrato por Cliente", "Penduras Saldo Devedor", "Penduras com Crédito", "Acertos de Saldo", "Débitos Manuais", "Crédito Realizados"
                    PendurasRealizadas()

                ' Seven couvert groupings share one routine, which gets no argument to tell them
                ' apart.
                Case "Couvert por Dia", "Couvert por Mês", "Couvert por Ano", "Couvert por Hora", "Couvert por Data", "Couvert por Período", "Couvert por Módulo"
                    ProdutosVendidosCouvert()

                Case "Troco Extra Listagem"
                    TrocoExtraListagem()

                Case "Retiradas Listagem"
                    ' Withdrawals and payments share one listing routine. The option argument
                    ' selects the kind, and "Pagamentos Listagem" maps to PAGAMENTO.
                    PagamentoRetiradaListagem(TorvaBex.PagamentoRetiradaOpcao.Retirada)

                Case "Pagamentos Listagem"
                    PagamentoRetiradaListagem(TorvaBex.PagamentoRetiradaOpcao.PAGAMENTO)

                    'DESCONTOS
                Case "Descontos Por Grupo e SubGrupo Agrupado"
                    ' The four discount captions below pair Grupo/SubGrupo or Grupo de Descontos
                    ' with Listagem (row list) or Agrupado (grouped). Each pairing has its own
                    ' routine.
                    ProdutosDescontosGrupoSubGrupoAgrupado()

                Case "Descontos Por Grupo de Descontos Listagem"  'devDescontosGrupoDescontoListagem
                    ProdutosDescontosGrupoDescontoListagem()

                Case "Descontos Por Grupo de Descontos Agrupado"  'devDescontosGrupoDescontoAgrupado
                    ProdutosDescontosGrupoDescontoAgrupado()

                Case "Descontos Por Grupo e SubGrupo Listagem"  'devDescontosGrupoSubGrupoListagem
                    ProdutosDescontosGrupoSubGrupoListagem()

                Case "Descontos Agrupado"  'devDescontosAgrupado
                    ProdutosDescontosAgrupado()

                Case "Descontos Listagem"  'devDescontosListagem
                    ProdutosDescontosListagem()

                    'DESCONTOS FIM

                    'DESISTENCIA BALCAO
                Case "Desistência de Balcão Listagem" 'DesistenciaBalcaoListagem
                    ' The four desistência de balcão captions below each go to their own routine
                    ' that starts with ProdutosExcluidos.
                    ProdutosExcluidosDesistenciaBalcaoListagem()

                Case "Desistência de Balcão Agrupado" 'DesistenciaBalcaoAgrupado
                    ProdutosExcluidosDesistenciaBalcaoAgrupado()

                Case "Desistência de Balcão Grupo e SubGrupo Listagem" 'DesistenciaBalcaoGrupoSubGrupoListagem
                    ProdutosExcluidosDesistenciaBalcaoGrupoSubGrupoListagem()

                Case "Desistência de Balcão Grupo e SubGrupo Agrupado" 'DesistenciaBalcaoGrupoSubGrupoAgrupado
                    ProdutosExcluidosDesistenciaBalcaoGrupoSubGrupoAgrupado()

                    'DESISTENCIA BALCAO FIM

                    'PRODUTOS EXCLUIDOS
                Case "Excluídos Por Grupo e SubGrupo Agrupado"  'ProdutosExcluidosGrupoSubGrupoAgrupado
                    ProdutosExcluidosGrupoSubGrupoAgrupado()

                Case "Excluídos Por Grupo e SubGrupo Listagem"  'ProdutosExcluidosGrupoSubGrupoListagem
                    ProdutosExcluidosGrupoSubGrupoListagem()

                Case "Excluídos Por Módulo Listagem"    'ProdutosExcluidosModuloListagem
                    ProdutosExcluidosModuloListagem()

                Case "Excluídos Por Módulo Agrupado"    'ProdutosExcluidosModuloAgrupado
                    ProdutosExcluidosModuloAgrupado()

                Case "Excluídos Por Período Listagem"    'ProdutosExcluidosPeriodoListagem
                    ProdutosExcluidosPeriodoListagem()

                Case "Excluídos Por Período Agrupado"    'ProdutosExcluidosPeriodoAgrupado
                    ProdutosExcluidosPeriodoAgrupado()

                Case "Excluídos Listagem"    'ProdutosExcluidosListagem
                    ProdutosExcluidosListagem()

                Case "Excluídos Agrupado"    'ProdutosExcluidosAgrupado
                    ProdutosExcluidosAgrupado()

                    'PRODUTOS EXCLUIDOS

                    'INSUMOS DO PRODUTO
                Case "Insumos Pelo Produto Principal listagem" 'InsumosProdutoPrincipalListagem
                    ProdutosVendidosInsumosProdutoPrincipalListagem()

                Case "Insumos Por Fornecedor listagem" 'InsumosFornecedorListagem
                    ProdutosVendidosInsumosFornecedorListagem()

                Case "Insumos Por Grupo e SubGrupo listagem" 'InsumosGrupoSubgrupoListagem
                    ProdutosVendidosInsumosGrupoSubgrupoListagem()

                Case "Listagem Insumos"  'InsumosListagem
                    ProdutosVendidosInsumosListagem()
                    'INSUMOS DO PRODUTO FIM


                    'CMV
                Case "Cmv Por Grupo e SubGrupo listagem" 'CmvGrupoSubGrupoListagem
                    ' Both CMV captions call routines whose names end in Abc, just like the
                    ' "Listagem Abc" case below.
                    ProdutosVendidosCmvGrupoSubGrupoListagemAbc()

                Case "Cmv listagem"   'CmvListagem
                    ProdutosVendidosCmvListagemAbc()

                Case "Listagem Abc"
                    ProdutosVendidosListagemAbc()


                Case "Grupo e SubGrupo Listagem"
                    ' The remaining captions map one-to-one onto ProdutosVendidos routines. Each
                    ' grouping comes in a Listagem and an Agrupado form, except "Produtos
                    ' Fracionados".
                    ProdutosVendidosGrupoSubGrupoListagem()

                Case "Grupo e SubGrupo Agrupado"
                    ProdutosVendidosGrupoSubGrupoAgrupado()

                Case "Grupo Listagem"
                    ProdutosVendidosGrupoListagem()

                Case "Grupo Agrupado"
                    ProdutosVendidosGrupoAgrupado()

                Case "SubGrupo Listagem"
                    ProdutosVendidosSubGrupoListagem()

                Case "SubGrupo Agrupado"
                    ProdutosVendidosSubGrupoAgrupado()

                Case "Hora Listagem"
                    ProdutosVendidosHoraListagem()

                Case "Hora Agrupado"
                    ' The routine name here ends in "Agrupada", not "Agrupado" like its
                    ' neighbours.
                    ProdutosVendidosHoraAgrupada()

                Case "Módulo Listagem"
                    ProdutosVendidosModuloListagem()

                Case "Módulo Agrupado"
                    ProdutosVendidosModuloAgrupado()

                Case "Periodo Listagem"
                    ProdutosVendidosPeriodoListagem()

                Case "Periodo Agrupado"
                    ProdutosVendidosPeriodoAgrupado()

                Case "Atendente Listagem"
                    ProdutosVendidosAtendenteListagem()


                Case "Atendente Agrupado"
                    ProdutosVendidosAtendenteAgrupado()

                Case "Produtos Fracionados"
                    ProdutosVendidosFracionadoListagem()

                Case "Cliente Listagem"
                    ProdutosVendidosClienteListagem()

                Case "Cliente Agrupado"
                    ProdutosVendidosClienteAgrupado()

            End Select


            ' Reached only when validation passes and no exception is thrown. The pane goes back
            ' to state 1 after the generator has run.
            nbcFiltro.OptionsNavPane.NavPaneState = 1
            ' Fits column widths to the data of whichever generator ran last. If no caption
            ' matched, it refits whatever the grid already holds.
            grdViewRelatorio.BestFitColumns()

        Catch ex As Exception
            ' The exception is logged with the flag set to True, and the method then returns
            ' normally. The caller cannot tell a failed run from a successful one, and the nav
            ' pane stays at state 0.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

End Class
