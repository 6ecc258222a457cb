' Builds the columns of an order grid, puts the delivery orders form into its starting state, and
' drives a one-month calendar that shows an all-day appointment for each day returned by a per-day
' order query. NovoFormLoad is the entry point. It sets dataInicialCalendario and
' dataFinalCalendario to the first and last day of the current month. CarregaDataCalendario then
' shifts that range a month at a time, and CarregaPedidosCalendario reads the range to query and
' rebuild the appointments. The month label's total is the sum of the per-day counts from that
' query, and CarregaDadosPedidosCalendario opens a modal detail form for the selected day.
' Exceptions are logged through funcoesLocais.GravaErroGeral, except in the grid builder, which
' rethrows.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraScheduler
Imports GwEnum
Imports CytaRio

Partial Public Class frm_delivery_pedido_realizados
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each call passes a cls_configuracao_grid naming one field of the bound table and its
    ''' caption. The two locals below are shared by every call, so all columns get a row height of
    ''' 35 and a font size of 12, and changing one local changes them all together.
    ''' </summary>
    Private Sub CriaGridLayout2()
        Try
            Dim alturaLinha As Integer = 35
            Dim tamanhoFonte As Integer = 12
            ' Only this first call sets limparGrid True along with the grid-wide options: group
            ' footer and group panel hidden, footer shown, vertical and horizontal lines,
            ' filtering with the older filter UI. The later calls set only column-level options.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosLyt2, .grdView = grdViewPedidos, .limparGrid = True,
                                                                            .visualizacaoGrupo = GroupFooterShowMode.Hidden,
                                                                            .mostrarPainelDeAgrupamento = DefaultBoolean.False, .exibirCampoAgrupamento = False,
                                                                            .nomeCampoTabela = "numero_controle_delivery", .captionDaColuna = "Nº Controle",
                                                                            .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center},
                                                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center, .tamanhoFonte = tamanhoFonte, .alturaLinhas = alturaLinha},
                                                                            .permitirOrdenacaoDaColuna = False, .larguraFixa = False, .exibirRodape = True,
                                                                            .habilitarBotaoNaSubGrid = True, .mostrarLinhasVerticais = DefaultBoolean.True, .mostrarLinhasHorizontais = DefaultBoolean.True,
                                                                            .habilitarFiltroNaGrid = True, .usarFiltroAntigoNasGrids = True})

            ' Nº Pedido APP and the next column, Cliente Código, are the only columns that pass
            ' permitirOrdenacaoDaColuna True; every other column, including the first, passes
            ' False.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosLyt2, .grdView = grdViewPedidos,
                                                                            .nomeCampoTabela = "integracao_numero_pedido", .captionDaColuna = "Nº Pedido APP",
                                                                            .permitirOrdenacaoDaColuna = True,
                                                                            .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = HorzAlignment.Center},
                                                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.tamanhoFonte = tamanhoFonte, .alturaLinhas = alturaLinha, .alinhamentoHorizontal = HorzAlignment.Center}})

            ' From this column on, every call sets criaCampoMemo True; the first two columns leave
            ' it unset.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosLyt2, .grdView = grdViewPedidos,
                                                                            .nomeCampoTabela = "codigo_cliente", .captionDaColuna = "Cliente Código",
                                                                            .permitirOrdenacaoDaColuna = True, .criaCampoMemo = True,
                                                                            .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = HorzAlignment.Center},
                                                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.tamanhoFonte = tamanhoFonte, .alturaLinhas = alturaLinha, .alinhamentoHorizontal = HorzAlignment.Center}})

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosLyt2, .grdView = grdViewPedidos,
                                                                            .nomeCampoTabela = "nome_completo_cliente", .captionDaColuna = "Cliente",
                                                                            .permitirOrdenacaoDaColuna = False, .criaCampoMemo = True,
                                                                            .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = HorzAlignment.Near},
                                                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.tamanhoFonte = tamanhoFonte, .alturaLinhas = alturaLinha}})

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosLyt2, .grdView = grdViewPedidos,
                                                                            .nomeCampoTabela = "cpf_cnpj", .captionDaColuna = "CPF / CNPJ",
                                                                            .permitirOrdenacaoDaColuna = False, .criaCampoMemo = True,
                                                                            .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = HorzAlignment.Near},
                                                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.tamanhoFonte = tamanhoFonte, .alturaLinhas = alturaLinha}})

            ' Subtotal, Taxa and Total are the three numeric columns. FormatType.Numeric with the
            ' "N2" format shows two decimals with the current culture's separators, for example
            ' 1234.5 as 1,234.50 in en-US. habilitaSomaDaColuna requests a sum for the column.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosLyt2, .grdView = grdViewPedidos,
                                                                            .nomeCampoTabela = "subtotal", .captionDaColuna = "Subtotal",
                                                                            .permitirOrdenacaoDaColuna = False, .criaCampoMemo = True,
                                                                            .tipoColuna = FormatType.Numeric, .formatacaoDoCampo = "N2",
                                                                            .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = HorzAlignment.Near},
                                                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.tamanhoFonte = tamanhoFonte, .alturaLinhas = alturaLinha, .alinhamento = HorzAlignment.Far},
                                                                            .habilitaSomaDaColuna = True})

            ' Bound to the servico field but captioned Taxa; the user sees only the caption.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosLyt2, .grdView = grdViewPedidos,
                                                                            .nomeCampoTabela = "servico", .captionDaColuna = "Taxa",
                                                                            .permitirOrdenacaoDaColuna = False, .criaCampoMemo = True,
                                                                            .tipoColuna = FormatType.Numeric, .formatacaoDoCampo = "N2",
                                                                            .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = HorzAlignment.Near},
                                                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.tamanhoFonte = tamanhoFonte, .alturaLinhas = alturaLinha, .alinhamento = HorzAlignment.Far},
                                                                            .habilitaSomaDaColuna = True})

            ' total_com_servico is a bound field shown as Total; the grid displays the value the
            ' data source delivers and does not add up the two columns before it.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosLyt2, .grdView = grdViewPedidos,
                                                                            .nomeCampoTabela = "total_com_servico", .captionDaColuna = "Total",
                                                                            .permitirOrdenacaoDaColuna = False, .criaCampoMemo = True,
                                                                            .tipoColuna = FormatType.Numeric, .formatacaoDoCampo = "N2",
                                                                            .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = HorzAlignment.Near},
                                                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.tamanhoFonte = tamanhoFonte, .alturaLinhas = alturaLinha, .alinhamento = HorzAlignment.Far},
                                                                            .habilitaSomaDaColuna = True})

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosLyt2, .grdView = grdViewPedidos,
                                                                            .nomeCampoTabela = "telefone_completo", .captionDaColuna = "Telefone",
                                                                            .permitirOrdenacaoDaColuna = False, .criaCampoMemo = True,
                                                                            .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = HorzAlignment.Near},
                                                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.tamanhoFonte = tamanhoFonte, .alturaLinhas = alturaLinha}})

            ' Data Pedido, Chegada and Previsao pass FormatType.DateTime without a format string,
            ' so their display pattern is not fixed by this method.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosLyt2, .grdView = grdViewPedidos,
                                                                            .nomeCampoTabela = "datahora_pedido", .captionDaColuna = "Data Pedido",
                                                                            .permitirOrdenacaoDaColuna = False, .criaCampoMemo = True,
                                                                            .tipoColuna = FormatType.DateTime,
                                                                            .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = HorzAlignment.Far},
                                                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.tamanhoFonte = tamanhoFonte, .alturaLinhas = alturaLinha, .alinhamento = HorzAlignment.Center}})

            ' Expedido, Saída and Baixa are bound to *_texto fields, so they show text supplied by
            ' the data source rather than a date or flag formatted here.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosLyt2, .grdView = grdViewPedidos,
                                                                            .nomeCampoTabela = "delivery_expedido_texto", .captionDaColuna = "Expedido",
                                                                            .permitirOrdenacaoDaColuna = False, .criaCampoMemo = True,
                                                                            .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = HorzAlignment.Near},
                                                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.tamanhoFonte = tamanhoFonte, .alturaLinhas = alturaLinha, .alinhamento = HorzAlignment.Center}})

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosLyt2, .grdView = grdViewPedidos,
                                                                            .nomeCampoTabela = "delivery_nome_entregador", .captionDaColuna = "Entregador",
                                                                            .permitirOrdenacaoDaColuna = False, .criaCampoMemo = True,
                                                                            .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = HorzAlignment.Near},
                                                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.tamanhoFonte = tamanhoFonte, .alturaLinhas = alturaLinha}})

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosLyt2, .grdView = grdViewPedidos,
                                                                            .nomeCampoTabela = "delivery_data_saida_texto", .captionDaColuna = "Saída",
                                                                            .permitirOrdenacaoDaColuna = False, .criaCampoMemo = True,
                                                                            .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = HorzAlignment.Near},
                                                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.tamanhoFonte = tamanhoFonte, .alturaLinhas = alturaLinha, .alinhamento = HorzAlignment.Center}})

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosLyt2, .grdView = grdViewPedidos,
                                                                            .nomeCampoTabela = "data_chegada", .captionDaColuna = "Chegada",
                                                                            .permitirOrdenacaoDaColuna = False, .criaCampoMemo = True,
                                                                            .tipoColuna = FormatType.DateTime,
                                                                            .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = HorzAlignment.Far},
                                                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.tamanhoFonte = tamanhoFonte, .alturaLinhas = alturaLinha, .alinhamento = HorzAlignment.Center}})

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosLyt2, .grdView = grdViewPedidos,
                                                                            .nomeCampoTabela = "delivery_tempo_entrega", .captionDaColuna = "Tempo de Entrega",
                                                                            .permitirOrdenacaoDaColuna = False, .criaCampoMemo = True,
                                                                            .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = HorzAlignment.Near},
                                                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.tamanhoFonte = tamanhoFonte, .alturaLinhas = alturaLinha}})

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosLyt2, .grdView = grdViewPedidos,
                                                                            .nomeCampoTabela = "endereco_completo", .captionDaColuna = "Endereco",
                                                                            .permitirOrdenacaoDaColuna = False, .criaCampoMemo = True,
                                                                            .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = HorzAlignment.Near},
                                                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.tamanhoFonte = tamanhoFonte, .alturaLinhas = alturaLinha}})

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosLyt2, .grdView = grdViewPedidos,
                                                                            .nomeCampoTabela = "previsao_entrega", .captionDaColuna = "Previsao",
                                                                            .permitirOrdenacaoDaColuna = False, .criaCampoMemo = True,
                                                                            .tipoColuna = FormatType.DateTime,
                                                                            .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = HorzAlignment.Near},
                                                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.tamanhoFonte = tamanhoFonte, .alturaLinhas = alturaLinha, .alinhamento = HorzAlignment.Center}})

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosLyt2, .grdView = grdViewPedidos,
                                                                            .nomeCampoTabela = "nome_atendente", .captionDaColuna = "Atendente",
                                                                            .permitirOrdenacaoDaColuna = False, .criaCampoMemo = True,
                                                                            .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = HorzAlignment.Near},
                                                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.tamanhoFonte = tamanhoFonte, .alturaLinhas = alturaLinha}})

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosLyt2, .grdView = grdViewPedidos,
                                                                            .nomeCampoTabela = "numero_pedido", .captionDaColuna = "Nº Pedido",
                                                                            .permitirOrdenacaoDaColuna = False, .criaCampoMemo = True,
                                                                            .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = HorzAlignment.Center},
                                                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.tamanhoFonte = tamanhoFonte, .alturaLinhas = alturaLinha, .alinhamento = HorzAlignment.Center}})

            ' Baixa's own configuration sets filtering by display text, clears the column type to
            ' None and turns off search and grid filtering for this call.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosLyt2, .grdView = grdViewPedidos,
                                                                            .nomeCampoTabela = "baixa_texto", .captionDaColuna = "Baixa",
                                                                            .permitirOrdenacaoDaColuna = False, .criaCampoMemo = True,
                                                                            .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = HorzAlignment.Near},
                                                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.tamanhoFonte = tamanhoFonte, .alturaLinhas = alturaLinha, .alinhamento = HorzAlignment.Center},
                                                                            .modoDeFiltroColuna = DevExpress.XtraGrid.ColumnFilterMode.DisplayText, .tipoColuna = DevExpress.Utils.FormatType.None, .habilitarProcuraColuna = False, .habilitarFiltroNaGrid = False})

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosLyt2, .grdView = grdViewPedidos,
                                                                            .nomeCampoTabela = "setor_lancamento", .captionDaColuna = "Setor",
                                                                            .permitirOrdenacaoDaColuna = False, .criaCampoMemo = True,
                                                                            .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = HorzAlignment.Near},
                                                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.tamanhoFonte = tamanhoFonte, .alturaLinhas = alturaLinha}})

            ' With multiselect off, at most one order row is selected at a time.
            grdViewPedidos.OptionsSelection.MultiSelect = False
        Catch ex As Exception
            ' Rethrows with the original stack trace instead of logging, unlike the other methods
            ' here, so the caller handles any failure while the columns are built.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Steps run in order, and an exception skips everything after it and goes to GravaErroGeral
    ''' with True. The calendar fields set here are what CarregaDataCalendario later shifts.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            ' A limit of zero or less is replaced by 10 and written back into the shared
            ' configuration object, so later readers also see 10.
            If configuracao.Geral.DeliveryTempoLimiteAviso <= 0 Then configuracao.Geral.DeliveryTempoLimiteAviso = 10

            ' Resets the control, customer and order numbers to 0, so no earlier selection carries
            ' into the freshly loaded form.
            numeroControle = 0
            codigoCliente = 0
            numeroPedido = 0

            ' All three sales helpers are put in the Delivery module before any data is loaded;
            ' CarregaPedidosCalendario below queries through vendasFuncoes, so that query runs
            ' with this module set.
            vendasConsulta.LancamentoDados.Modulo = CytaRio.ModuloSistema.Delivery
            vendasPedidos.LancamentoDados.Modulo = CytaRio.ModuloSistema.Delivery
            vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Delivery

            CarregaPedidos()
            CarregaDadosPadroes()
            AtualizarListaTodos()

            ' The interval, 100 ms, is assigned before IniciaThereadPedidos is called, so it is
            ' already in place when that routine runs.
            tmrIniciaThread.Interval = 100
            Call IniciaThereadPedidos()
            OcultaBtnTerminalLancamento()

            ' Opens the form on its first tab page.
            tabGeral.SelectedTabPageIndex = 0
            ' The first of the current month, built from its parts whatever the culture's date
            ' order. AddMonths(1) then AddDays(-1) gives that month's last day; in a leap year,
            ' February ends on the 29th.
            dataInicialCalendario = New Date(Date.Now.Year, Date.Now.Month, 1)
            ' The day offset is written as the string "-" & 1, which Visual Basic converts
            ' implicitly to -1, so one day is subtracted from the first of next month.
            dataFinalCalendario = New Date(Date.Now.Year, Date.Now.Month, 1).AddMonths(1).AddDays("-" & 1)

            ' The calendar is limited to exactly the current month, and the appointments are then
            ' loaded for the same range.
            dtCalendario.LimitInterval.Start = dataInicialCalendario
            dtCalendario.LimitInterval.End = dataFinalCalendario
            CarregaPedidosCalendario()

            ' Row handle 0 is the first data row; the RowCount check skips focusing when the list
            ' is empty. NovoPedido runs after that, and txtCriterio takes keyboard focus last.
            If tvPedidos.RowCount > 0 Then tvPedidos.FocusedRowHandle = 0
            Call NovoPedido()
            txtCriterio.Select()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the shown month by one: isProximo True goes forward, False goes back. It relies on
    ''' dataInicialCalendario being the first of a month, as NovoFormLoad sets it; since every month
    ''' has a day 1, AddMonths never has to clamp the day.
    ''' </summary>
    Public Sub CarregaDataCalendario(ByVal isProximo As Boolean)
        Try
            ' IIf returns Object, either the Integer 1 or the String "-1", and that is converted
            ' implicitly for AddMonths. Starting from the first of March, False gives the first of
            ' February.
            dataInicialCalendario = dataInicialCalendario.AddMonths(IIf(isProximo, 1, "-" & 1))
            dtCalendario.LimitInterval.Start = dataInicialCalendario
            ' The limit end and dataFinalCalendario are both the day before the next month's
            ' first, so the visible bounds and the query range stay equal. In the February example
            ' both become the 28th, or the 29th in a leap year.
            dtCalendario.LimitInterval.End = dataInicialCalendario.AddMonths(1).AddDays("-" & 1)
            dataFinalCalendario = dataInicialCalendario.AddMonths(1).AddDays("-" & 1)

            ' Grouping and a repaint are applied before the appointments are rebuilt;
            ' CarregaPedidosCalendario then clears the storage's resources.
            dtCalendario.GroupType = SchedulerGroupType.Resource
            dtCalendario.Refresh()

            ' Reloads the per-day appointments for the new range and rewrites the month label.
            CarregaPedidosCalendario()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the calendar from scratch. Resources and appointments are cleared first, so
    ''' repeated calls never stack duplicates; then one all-day appointment is created for each
    ''' returned row, and the rows' counts are added up for the label.
    ''' </summary>
    Public Sub CarregaPedidosCalendario()
        Try
            Dim apt As Appointment
            Dim dtPedidos As DataTable
            Dim contador As Integer = 0

            ssDataCalendario.Resources.Clear()
            ssDataCalendario.Appointments.Clear()

            ' Requests counts grouped per day (POR_DIA) between the first and last day of the
            ' shown month. Each row is read for previsao_entrega and contador.
            dtPedidos = vendasFuncoes.DeliveryPedidosCalendario(Enuns.CalendarioDelivery.POR_DIA, dataInicialCalendario, dataFinalCalendario)

            For i As Integer = 0 To dtPedidos.Rows.Count - 1
                ' Start and end are both the row's previsao_entrega and AllDay is set, so each
                ' appointment fills its day with a subject such as "Pedidos Qtd: 4". A DBNull in
                ' either field makes Convert.ToDateTime or CInt throw InvalidCastException. The
                ' catch then logs it, appointments already added stay, and the label keeps its old
                ' text.
                apt = dtCalendario.DataStorage.CreateAppointment(AppointmentType.Normal, Convert.ToDateTime(dtPedidos.Rows(i)("previsao_entrega")), Convert.ToDateTime(dtPedidos.Rows(i)("previsao_entrega")), "Pedidos Qtd: " & dtPedidos.Rows(i)("contador"))
                apt.AllDay = True
                ssDataCalendario.Appointments.Add(apt)
                ' Running total for the label: rows with counts 3, 5 and 2 give 10. An empty table
                ' leaves it at 0 and adds no appointments.
                contador = contador + CInt(dtPedidos.Rows(i)("contador"))
            Next
            ' Keeps the current font family and sets appointment text to size 12; a new Font
            ' object is assigned on every reload.
            dtCalendario.Appearance.Appointment.Font = New System.Drawing.Font(dtCalendario.Appearance.Appointment.Font.Name, 12)

            ' "MMMM" gives the full month name in the current culture, followed by " de ", the
            ' year and the total. With the counts above, the label ends in "Total Pedidos (10)".
            lciMes.Text = dataInicialCalendario.ToString("MMMM") & " de " & dataInicialCalendario.Year & " Total Pedidos (" & contador & ")"

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only when an appointment is selected, and only on the first one. Its Start is the
    ''' previsao_entrega day the appointment was built from, so the detail dialog receives that
    ''' date. ShowDialog blocks until the dialog closes, after which the field reference is cleared.
    ''' </summary>
    Public Sub CarregaDadosPedidosCalendario()
        Try
            If dtCalendario.SelectedAppointments.Count > 0 Then
                formDelalhePedidoCalendario = New frm_delivery_detalhe_calendario(dtCalendario.SelectedAppointments(0).Start)
                formDelalhePedidoCalendario.ShowDialog()
                formDelalhePedidoCalendario = Nothing
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Disables btnBaixa when configuracao.Caixa.TerminalLancamento is True. Nothing here
    ''' re-enables it, so a False setting leaves the button as it was. Errors are logged with False,
    ''' where the other methods pass True.
    ''' </summary>
    Public Sub OcultaBtnTerminalLancamento()
        Try
            If configuracao.Caixa.TerminalLancamento Then btnBaixa.Enabled = False
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try

    End Sub

End Class
