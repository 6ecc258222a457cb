' Drives a dining-room map form that lists tables in movement and totals them by state.
' NovoFormLoad sets the layout for touch or keyboard use and for the calling sector, then loads
' the map data. In touch mode the first load runs synchronously; in every case a worker thread is
' also started. The worker fills the shared dtDadosMapa table, and the UI thread reads it only
' after a monitor step sees the thread Stopped. MapaSalaoCarregaListagem then binds the table,
' sorts it, recounts the open, closed, blocked, grouped and occupied tables, and re-arms the start
' timer.
Imports DevExpress
Imports DevExpress.XtraEditors
Imports TorvaBex
Imports GwEnum.VendasEnum
Imports GwUtil.BaseDadosGW
Imports GwUtil.Constantes

Partial Public Class frm_mapa_salao
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        InitializeComponent()
        ' The product grid's columns must exist before the Columns("...") lookups in CriaGrid and
        ' before any data is bound.
        CriaGrid()
        configuracao.MelhoraPerfomance(Me)
    End Sub

    Private vendasMapaSalao As New Vendas
    Private vendasMapaSalaoProdutos As New Vendas
    ''' <summary>
    ''' Written by MapaSalaoProcessamento on the worker thread and read by MapaSalaoCarregaListagem
    ''' on the UI thread. The monitor waits for the Stopped state, so the read happens only after
    ''' the write has finished.
    ''' </summary>
    Private dtDadosMapa As New DataTable

    ''' <summary>
    ''' Both flags are only read in NovoFormLoad. There they switch the keyboard layout to show the
    ''' product grid, the confirm button, the title and the bar.
    ''' </summary>
    Dim aumentandoMapaTelaTeclado As Boolean = False
    Dim telaTecladoVindaMenuSuspenso As Boolean = False
    Public numeroMesaSelecionada As Integer = 0
    ''' <summary>
    ''' Starts True. While it is True, MapaSalaoCarregaListagem binds the data and re-arms the timer
    ''' but skips sorting, counting and the product listing.
    ''' </summary>
    Public fechouTela As Boolean = True
    ''' <summary>
    ''' Picks both the query in MapaSalaoProcessamento and the portaria-only layout and occupied
    ''' count.
    ''' </summary>
    Public Property setorDeChamada As SetorChamadaMapaSalao = SetorChamadaMapaSalao.TELA_LANCAMENTO


#Region "Grid"
    Sub CriaGrid()
        Try
            ' The flag starts True and is set to False when OcultarValoresMapa is on. The same
            ' value is then passed to each of the six currency columns below.
            Dim ocultaValores As Boolean = True

            If configuracao.Caixa.OcultarValoresMapa Then ocultaValores = False

            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, True, "codigo_produto", "Código", 1, False, , , , , , , , True, 0, , True)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, , "quantidade", "Qtd.", 1, , , , , , , , , True, 0, True, )
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, , "unidade_venda", " ", , , , , , , , , , True, 0, True)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, , "descricao_produto", "Descrição", , , , , , , , True, , True, 0, True)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, , "valor_unitario", "Preço", 1, , , , , , , , , True, 0, True)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, , "subtotal", "Subtotal", 1, , True, "{0:c2}", True, ocultaValores, , , , True, 0, True)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, , "desconto", "Desconto", 1, , True, "{0:c2}", True, ocultaValores, , , , True, 0, True)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, , "acrescimo", "Acréscimo", 1, , True, "{0:c2}", True, ocultaValores, , , , True, 0, True)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, , "total", "Total", 1, , True, "{0:c2}", True, ocultaValores, , , , True, 0, True)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, , "servico", "Serviço", 1, , True, "{0:c2}", True, ocultaValores, , , , True, 0, True)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, , "total_com_servico", "Total Geral", 1, , True, "{0:c2}", True, ocultaValores, , , , True, 0, True)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, , "nome_atendente", "Atendente", , , True, , , , , , , True, 0, True)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, , "setor_lancamento", "Setor", , , True, , , , , , , True, 0, True)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, , "numero_terminal_lancamento", "Nº Terminal", 1, , True, , , , , , , True, 0, True)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, , "datahora_pedido", "Data Pedido", 3, , True, , , , , , , True, 0, True)

            ' Fixed widths are set after BestFitColumns, so the min/max limits below take priority
            ' over the fitted sizes for those columns.
            grdViewProdutos.BestFitColumns()
            grdViewProdutos.OptionsView.ShowAutoFilterRow = False
            grdViewProdutos.OptionsView.ShowIndicator = False

            grdViewProdutos.Columns("codigo_produto").MinWidth = 80
            grdViewProdutos.Columns("codigo_produto").MaxWidth = 80

            grdViewProdutos.Columns("descricao_produto").MinWidth = 167

            grdViewProdutos.Columns("unidade_venda").MinWidth = 55
            grdViewProdutos.Columns("unidade_venda").MaxWidth = 55


            grdViewProdutos.Columns("quantidade").MinWidth = 80
            grdViewProdutos.Columns("quantidade").MaxWidth = 80

            grdViewProdutos.Columns("valor_unitario").MinWidth = 90
            grdViewProdutos.Columns("valor_unitario").MaxWidth = 110

            grdViewProdutos.Columns("total").MinWidth = 110
            grdViewProdutos.Columns("total").MaxWidth = 110

            grdViewProdutos.Columns("valor_unitario").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            grdViewProdutos.Columns("total").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            grdViewProdutos.Columns("codigo_produto").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            grdViewProdutos.Columns("quantidade").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

            grdViewProdutos.Columns("descricao_produto").AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
            grdViewProdutos.Columns("descricao_produto").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub
#End Region

#Region "Formulario"
    Public Sub NovoFormLoad()
        Try
            ' Touch screens always show the product grid and confirm button. The keyboard layout
            ' hides them unless one of the two keyboard flags is set.
            If vendasFuncoes.Abertura.ETelaTouch Then
                lciProdutos.Visibility = XtraLayout.Utils.LayoutVisibility.Always
                lciBtnConfirmar.Visibility = XtraLayout.Utils.LayoutVisibility.Always
                lciBtnFechar.Visibility = XtraLayout.Utils.LayoutVisibility.Always
                lciAumentarMapaSalao.Visibility = XtraLayout.Utils.LayoutVisibility.Never
                lciTitulo.Visibility = XtraLayout.Utils.LayoutVisibility.Always
            Else
                lciProdutos.Visibility = XtraLayout.Utils.LayoutVisibility.Never
                lciBtnConfirmar.Visibility = XtraLayout.Utils.LayoutVisibility.Never
                lciBtnFechar.Visibility = XtraLayout.Utils.LayoutVisibility.Always
                lciAumentarMapaSalao.Visibility = XtraLayout.Utils.LayoutVisibility.Always
                lciTitulo.Visibility = XtraLayout.Utils.LayoutVisibility.Never
                lciBarra.Visibility = XtraLayout.Utils.LayoutVisibility.Never
                lciChkBtnOcultarGrid.Visibility = XtraLayout.Utils.LayoutVisibility.Never

                'Exibe os botoes de acordo com a selecao:
                If aumentandoMapaTelaTeclado Or telaTecladoVindaMenuSuspenso Then
                    lciProdutos.Visibility = XtraLayout.Utils.LayoutVisibility.Always
                    lciBtnConfirmar.Visibility = XtraLayout.Utils.LayoutVisibility.Always
                    lciAumentarMapaSalao.Visibility = XtraLayout.Utils.LayoutVisibility.Never
                    lciBtnFechar.Visibility = XtraLayout.Utils.LayoutVisibility.Always
                    lciTitulo.Visibility = XtraLayout.Utils.LayoutVisibility.Always
                    lciBarra.Visibility = XtraLayout.Utils.LayoutVisibility.Always
                    lciChkBtnOcultarGrid.Visibility = XtraLayout.Utils.LayoutVisibility.Always
                End If
            End If

            ' Applied after the touch/keyboard branch, so in portaria validation mode it hides the
            ' confirm button whatever that branch chose.
            If setorDeChamada = SetorChamadaMapaSalao.TELA_PORTARIA_VALIDACAO Then
                lciChkBtnMapaOcupada.Visibility = XtraLayout.Utils.LayoutVisibility.Always
                lciBtnConfirmar.Visibility = XtraLayout.Utils.LayoutVisibility.Never
            End If

            ' Resets the selection, unbinds both grids and zeroes the counters. This way a
            ' reopened form shows nothing stale until the new data arrives.
            numeroMesaSelecionada = 0
            grdControlMapa.DataSource = Nothing
            grdControlProdutos.DataSource = Nothing

            chkBtnMapaMesaAberta.Text = "0"
            chkBtnMapaMesaFechada.Text = "0"
            lblMapaTotalGeral.Text = "0"
            lblMapaValorGeral.Text = "0,00"

            cboMapaOrdenacao.MinimumSize = New Size(pnlOrdenacao.Width - 1, 40)
            cboMapaOrdenacao.MaximumSize = New Size(pnlOrdenacao.Width - 1, 40)

            ' Must run before any listing, because MapaSalaoCarregaListagem chooses the sort by
            ' matching cboMapaOrdenacao.Text against these exact strings.
            CarregaOpcaoOrdenacaoMapa()

            If vendasFuncoes.Abertura.ETelaTouch Then
                'PROCURA NO BANCO AS MESAS QUE ESTAO EM MOVIMENTO:
                Me.Enabled = False
                funcoesLocais.BarraStatus(Me, 1, 2, "Carregando aguarde...")
                funcoesLocais.FocaFormulario(Me)
                MapaSalaoProcessamento()
                MapaSalaoCarregaListagem()
                funcoesLocais.FocaFormulario(Me)
                funcoesLocais.BarraFechar()
                Me.Enabled = True
            Else
                'INICIA A THREAD PARA CARREGAMENTO DO MAPA DE SALAO
            End If

            If configuracao.Caixa.OcultarValoresMapa Then lciValorGeral.Visibility = XtraLayout.Utils.LayoutVisibility.Never

            ' MapaSalaoIniciaThread, called next, disables this timer and sets its interval to
            ' 10000 ms.
            tmrIniciaThreadSalao.Interval = 100
            ' Runs in both modes. In touch mode this starts a second load right after the
            ' synchronous one.
            MapaSalaoIniciaThread()

            If vendasFuncoes.Abertura.ETelaTouch Then
                If tvMapa.RowCount > 0 Then tvMapa.Focus()
            End If

        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.BarraFechar()
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub

    Public Sub CarregaOpcaoOrdenacaoMapa()
        Try
            cboMapaOrdenacao.Properties.Items.Clear()
            cboMapaOrdenacao.Properties.Items.Add("Pelo maior tempo sem pedir")
            cboMapaOrdenacao.Properties.Items.Add("Pelo menor tempo sem pedir")
            ' These four texts are also the Case labels in MapaSalaoCarregaListagem. Changing one
            ' here without changing the other leaves that choice unsorted, because ClearSorting
            ' runs first.
            cboMapaOrdenacao.Properties.Items.Add("Mesa\Cartão crescente")
            cboMapaOrdenacao.Properties.Items.Add("Mesa\Cartão decrescente")

            cboMapaOrdenacao.Text = "Mesa\Cartão crescente"
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub

#End Region

#Region "Mapa processamento"

    Sub MapaSalaoIniciaThread()
        Try
            ' The start timer stays off while a load is in flight. MapaSalaoCarregaListagem
            ' re-enables it once the result has been shown, now with a 10-second interval.
            tmrIniciaThreadSalao.Enabled = False
            tmrIniciaThreadSalao.Interval = 10000

            ' A new Thread object is created on every call, and the monitor timer always checks
            ' the most recent one.
            thMapaSalao = New System.Threading.Thread(AddressOf MapaSalaoProcessamento)

            ' Inicia a execução da thread.
            thMapaSalao.Start()

            ' Any exception in this method is swallowed without logging, and the monitor timer is
            ' then left off.
            tmrMonitoraThreadSalao.Enabled = True
        Catch ex As Exception

        End Try
    End Sub

    Sub MapaSalaoMonitoraThread()
        Try

            ' Only the Stopped case acts. Every other state is left alone, so the timer keeps
            ' polling until the worker ends.
            Select Case thMapaSalao.ThreadState

                Case Threading.ThreadState.Aborted

                Case Threading.ThreadState.AbortRequested

                Case Threading.ThreadState.Background

                Case Threading.ThreadState.Running

                Case Threading.ThreadState.Stopped
                    ' The monitor is switched off before the listing, so a finished load is listed
                    ' only once.
                    tmrMonitoraThreadSalao.Enabled = False

                    lciStatus.Visibility = XtraLayout.Utils.LayoutVisibility.Never
                    MapaSalaoCarregaListagem()

                Case Threading.ThreadState.StopRequested

                Case Threading.ThreadState.Suspended

                Case Threading.ThreadState.SuspendRequested

                Case Threading.ThreadState.Unstarted

                Case Threading.ThreadState.WaitSleepJoin

            End Select

        Catch ex As Exception
            ' If checking or listing fails, the start timer is turned back on so a new load can be
            ' tried, and polling stops.
            tmrIniciaThreadSalao.Enabled = True
            tmrMonitoraThreadSalao.Enabled = False

            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the worker thread started by MapaSalaoIniciaThread, and also directly on the UI
    ''' thread during the touch-mode first load.
    ''' </summary>
    Sub MapaSalaoProcessamento()
        Try
            ' Any error in the query is logged and dtDadosMapa keeps its previous table, so the
            ' next listing redraws the last successful result. A setorDeChamada not listed below
            ' also leaves it unchanged.
            vendasMapaSalao = New TorvaBex.Vendas

            Select Case setorDeChamada
                Case SetorChamadaMapaSalao.TELA_LANCAMENTO
                    dtDadosMapa = vendasMapaSalao.MesaMovimentoSalao()

                Case SetorChamadaMapaSalao.TELA_PORTARIA_VALIDACAO
                    dtDadosMapa = vendasMapaSalao.MesaMovimentoSalaoMapeado()

            End Select

            vendasMapaSalao = Nothing
        Catch ex As System.Threading.ThreadAbortException
            ' Closing the map aborts the load on purpose (FechaTheared); nothing to report.
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub
#End Region


    Sub MapaSalaoCarregaListagem()
        Try
            ' This local shadows the public field of the same name. It holds the focused row
            ' handle, a grid position rather than a table number, and the field is left unchanged.
            Dim numeroMesaSelecionada As Integer = 0
            Dim MesaAberta As Integer = 0
            Dim MesaFechada As Integer = 0
            Dim MesaBloqueada As Integer = 0
            Dim MesaAgrupada As Integer = 0
            Dim TotalMapa As Decimal = 0
            Dim OcupadasMapa As Integer = 0

            ' The handle is captured before rebinding so focus can be put back on the same
            ' position after the refresh.
            If tvMapa.RowCount > 0 Then numeroMesaSelecionada = tvMapa.FocusedRowHandle
            grdControlMapa.DataSource = dtDadosMapa

            'SE A TELA ESTIVER FECHADA, AS TOTALIZACOES INDEVIDAS NAO SERAO FEITAS:
            If fechouTela Then
                ' The timer is re-armed even when the form is closed, so background refreshes keep
                ' running. Only the totals and the product list are skipped.
                tmrIniciaThreadSalao.Enabled = True
                Exit Sub
            End If

            ' The old sort is cleared first, so exactly one column is sorted, or none if the combo
            ' text matches no Case.
            tvMapa.ClearSorting()

            'INDICA A ORDENACAO DESEJADA:
            Select Case cboMapaOrdenacao.Text
                Case "Pelo maior tempo sem pedir" : tvMapa.Columns("totalMinutos").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
                Case "Pelo menor tempo sem pedir" : tvMapa.Columns("totalMinutos").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                Case "Mesa\Cartão crescente" : tvMapa.Columns("mesa").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                Case "Mesa\Cartão decrescente" : tvMapa.Columns("mesa").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
            End Select

            ' Every row counts as either closed or open, so open plus closed equals the row count.
            ' Example: for fechada values 1, 0, 0 the closed count is 1, the open count is 2, and
            ' lblMapaTotalGeral shows 3. Blocked and grouped are counted separately and can
            ' overlap with either.
            For i As Integer = 0 To dtDadosMapa.Rows.Count - 1
                If dtDadosMapa.Rows(i)("fechada") = 1 Then
                    MesaFechada += 1
                Else
                    MesaAberta += 1
                End If
                If dtDadosMapa.Rows(i)("bloqueio") = 1 Then MesaBloqueada += 1
                If dtDadosMapa.Rows(i)("agrupado") > 0 Then MesaAgrupada += 1

                If setorDeChamada = SetorChamadaMapaSalao.TELA_PORTARIA_VALIDACAO Then
                    ' For portaria, rows with ocupada other than 0 are counted into OcupadasMapa.
                    If dtDadosMapa.Rows(i)("ocupada") <> 0 Then OcupadasMapa += 1
                End If

                ' The money total adds total_com_servico for every row, open and closed alike. A
                ' value that cannot be converted throws, and the outer handler then logs it.
                TotalMapa = TotalMapa + CDec(dtDadosMapa.Rows(i)("total_com_servico"))
            Next

            'MAPA:
            chkBtnMapaMesaAberta.Text = MesaAberta
            chkBtnMapaMesaFechada.Text = MesaFechada
            chkBtnMapaMesaBloqueadas.Text = MesaBloqueada
            chkBtnMapaMesaAgrupada.Text = MesaAgrupada
            chkBtnOcupados.Text = OcupadasMapa

            'VALORES:
            lblMapaTotalGeral.Text = MesaAberta + MesaFechada
            lblMapaValorGeral.Text = utilitarios.FormataMoedaBrasil(TotalMapa, True)

            Try
                ' A failed refocus, for example when the old handle is past the new row count, is
                ' ignored so the rest of the refresh still runs.
                If tvMapa.RowCount > 0 Then tvMapa.FocusedRowHandle = numeroMesaSelecionada
            Catch ex As Exception : End Try

            CarregaListagemProdutosVendidos()

            ' Re-arming happens only on success. An exception earlier in this method is logged and
            ' leaves the start timer off.
            tmrIniciaThreadSalao.Enabled = True
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub

End Class
