' Builds the report form's tile menu, sets its default filters, loads the store checklist, clears
' the current report and requests fiscal coupon reprints. NovoFormLoad drives startup in a fixed
' order: it loads the stores, builds the tiles and the report choices, sets the hour fields, the
' grid and the filter fields, and then stores the first licensed client's IdLoja as the sales
' report store. Every tile built in CriaMenuOpcoes sends its click to eventoMenuTile. The methods
' share the licenca.Cliente list, and both NovoFormLoad and ReimprimirCupomFiscal take the store
' from its first entry. Each method catches its own exceptions and passes them to
' funcoesLocais.GravaErroGeral.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports MireVel
Imports GwDllImpressor
Imports TorvaBex.Relatorios
Imports GwEnum
Imports GwFinanceiro
Imports GwUtil
Imports GwValetDLL

Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds the tcMenu tile bar as one group of nine tiles: NOVO, GERAR, IMPRESSAO 80COL,
    ''' IMPRESSAO 40COL, REIMPRIMIR CUPOM, SMS, VOLTAR, PAGAMENTO TICKET and MANOBRISTA. Each tile
    ''' is added with the same layout arguments and then given its own image, colours, click handler
    ''' and tooltip.
    ''' </summary>
    Public Sub CriaMenuOpcoes()
        Try
            Dim _TileB As New DevExpress.XtraBars.Navigation.TileBar
            Dim _TileItem As New DevExpress.XtraBars.Navigation.TileBarItem()
            Dim _tileBaritemContainer As New DevExpress.XtraBars.Navigation.TileBarDropDownContainer
            Dim grupIndice As Integer = 0

            Dim SuperToolTip1 As New DevExpress.Utils.SuperToolTip()
            Dim toolTipItem1 As New DevExpress.Utils.SuperToolTip()

            ' Clearing the groups first means a second call rebuilds the menu instead of adding a
            ' second copy of every tile.
            tcMenu.Groups.Clear()
            tcMenu.ItemSize = 60
            ' This light gray is the same value the tiles below use for their border and
            ' background, so those tiles blend into the bar.
            tcMenu.AppearanceItem.Normal.BackColor = Color.FromArgb(249, 249, 249)

            ' The value returned by Add is kept and used as the group index for every lookup
            ' below. Because the groups were just cleared, this is the only group.
            grupIndice = tcMenu.Groups.Add(New DevExpress.XtraBars.Navigation.TileBarGroup)
            ' The NOVO tile is the first item in a fresh group, so Items(0) below and Items(Count
            ' - 1) in the AddHandler line point to the same tile.
            funcoesLocais.TileAdicionaGrupoItem("", "NOVO", Nothing, tcMenu.Groups(grupIndice), grupIndice, SetorTileEvento.PRODUTOS, "White", "", TileItemSize.Medium, Nothing, Nothing, Nothing, TileItemContentAlignment.TopLeft, 0, TileItemContentAlignment.BottomLeft, 0, HorzAlignment.Default)
            tcMenu.Groups(grupIndice).Items(0).Image = My.Resources.novo40x40
            tcMenu.Groups(grupIndice).Items(0).ImageAlignment = TileItemContentAlignment.TopLeft
            ' Unlike the other tiles, NOVO gets a white border and keeps the background colour set
            ' for the whole bar.
            tcMenu.Groups(grupIndice).Items(0).AppearanceItem.Normal.BorderColor = Color.White
            ' All nine tiles share this one handler.
            AddHandler tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).ItemClick, AddressOf eventoMenuTile
            toolTipItem1.Items.Add("Limpa o formulário para geração de um novo relatório!")
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).SuperTip = toolTipItem1

            ' From here on, each block reaches the tile it just added as the last item of the
            ' group (Items.Count - 1). New tiles must therefore be configured right after they are
            ' added and before another tile is added.
            funcoesLocais.TileAdicionaGrupoItem("", "GERAR", Nothing, tcMenu.Groups(grupIndice), grupIndice, SetorTileEvento.PRODUTOS, "White", "", TileItemSize.Medium, Nothing, Nothing, Nothing, TileItemContentAlignment.TopLeft, 0, TileItemContentAlignment.BottomLeft, 0, HorzAlignment.Default)
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).Image = My.Resources.ConfirmaCinzaPadrao40x40
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).ImageAlignment = TileItemContentAlignment.TopLeft
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).AppearanceItem.Normal.BorderColor = Color.FromArgb(249, 249, 249)
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).AppearanceItem.Normal.BackColor = Color.FromArgb(249, 249, 249)
            AddHandler tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).ItemClick, AddressOf eventoMenuTile
            ' A new SuperToolTip is created for each tile. Calling Items.Add again on the previous
            ' object would append this text to the tooltip already assigned to the earlier tile.
            toolTipItem1 = New DevExpress.Utils.SuperToolTip()
            toolTipItem1.Items.Add("Gera um novo relatório!")
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).SuperTip = toolTipItem1

            ' Both print tiles pass the same TileBarDropDownContainer instance, which was created
            ' empty at the start of the method. The other tiles pass Nothing for that argument.
            funcoesLocais.TileAdicionaGrupoItem("", "IMPRESSAO 80COL", _tileBaritemContainer, tcMenu.Groups(grupIndice), grupIndice, SetorTileEvento.PRODUTOS, "White", "", TileItemSize.Medium, Nothing, Nothing, Nothing, TileItemContentAlignment.TopLeft, 0, TileItemContentAlignment.BottomLeft, 0, HorzAlignment.Default)
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).Image = My.Resources.ImprimirCinzaPadrao40x40
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).ImageAlignment = TileItemContentAlignment.TopLeft
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).AppearanceItem.Normal.BorderColor = Color.FromArgb(249, 249, 249)
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).AppearanceItem.Normal.BackColor = Color.FromArgb(249, 249, 249)
            AddHandler tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).ItemClick, AddressOf eventoMenuTile
            toolTipItem1 = New DevExpress.Utils.SuperToolTip()
            toolTipItem1.Items.Add("Imprime o relatório em impressora de 80 colunas, DeskJet/Jato de Tinta!")
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).SuperTip = toolTipItem1

            funcoesLocais.TileAdicionaGrupoItem("", "IMPRESSAO 40COL", _tileBaritemContainer, tcMenu.Groups(grupIndice), grupIndice, SetorTileEvento.PRODUTOS, "White", "", TileItemSize.Medium, Nothing, Nothing, Nothing, TileItemContentAlignment.TopLeft, 0, TileItemContentAlignment.BottomLeft, 0, HorzAlignment.Default)
            ' The 40-column print tile uses the same image as the REIMPRIMIR CUPOM tile below, so
            ' the two are told apart only by caption and tooltip.
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).Image = My.Resources.ReimprimirCinzaPadrao40x40
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).ImageAlignment = TileItemContentAlignment.TopLeft
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).AppearanceItem.Normal.BorderColor = Color.FromArgb(249, 249, 249)
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).AppearanceItem.Normal.BackColor = Color.FromArgb(249, 249, 249)
            AddHandler tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).ItemClick, AddressOf eventoMenuTile
            toolTipItem1 = New DevExpress.Utils.SuperToolTip()
            toolTipItem1.Items.Add("Imprime o relatório em impressora de 40 colunas, Configurada no caixa!")
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).SuperTip = toolTipItem1

            funcoesLocais.TileAdicionaGrupoItem("", "REIMPRIMIR CUPOM", Nothing, tcMenu.Groups(grupIndice), grupIndice, SetorTileEvento.PRODUTOS, "White", "", TileItemSize.Medium, Nothing, Nothing, Nothing, TileItemContentAlignment.TopLeft, 0, TileItemContentAlignment.BottomLeft, 0, HorzAlignment.Default)
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).Image = My.Resources.ReimprimirCinzaPadrao40x40
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).ImageAlignment = TileItemContentAlignment.TopLeft
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).AppearanceItem.Normal.BorderColor = Color.FromArgb(249, 249, 249)
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).AppearanceItem.Normal.BackColor = Color.FromArgb(249, 249, 249)
            AddHandler tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).ItemClick, AddressOf eventoMenuTile
            toolTipItem1 = New DevExpress.Utils.SuperToolTip()
            toolTipItem1.Items.Add("Reimprime o cupom fiscal emitido, somente SAT ou NFCe!")
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).SuperTip = toolTipItem1

            funcoesLocais.TileAdicionaGrupoItem("", "SMS", Nothing, tcMenu.Groups(grupIndice), grupIndice, SetorTileEvento.PRODUTOS, "White", "", TileItemSize.Medium, Nothing, Nothing, Nothing, TileItemContentAlignment.TopLeft, 0, TileItemContentAlignment.BottomLeft, 0, HorzAlignment.Default)
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).Image = My.Resources.SmsCinzaPadrao40x40
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).ImageAlignment = TileItemContentAlignment.TopLeft
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).AppearanceItem.Normal.BorderColor = Color.FromArgb(249, 249, 249)
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).AppearanceItem.Normal.BackColor = Color.FromArgb(249, 249, 249)
            AddHandler tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).ItemClick, AddressOf eventoMenuTile
            toolTipItem1 = New DevExpress.Utils.SuperToolTip()
            toolTipItem1.Items.Add("Envia Sms para os operadores configurados para receber fechamento de caixa!!")
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).SuperTip = toolTipItem1

            funcoesLocais.TileAdicionaGrupoItem("", "VOLTAR", Nothing, tcMenu.Groups(grupIndice), grupIndice, SetorTileEvento.PRODUTOS, "White", "", TileItemSize.Medium, Nothing, Nothing, Nothing, TileItemContentAlignment.TopLeft, 0, TileItemContentAlignment.BottomLeft, 0, HorzAlignment.Default)
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).Image = My.Resources.fecharForm40x40
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).ImageAlignment = TileItemContentAlignment.TopLeft
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).AppearanceItem.Normal.BorderColor = Color.FromArgb(249, 249, 249)
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).AppearanceItem.Normal.BackColor = Color.FromArgb(249, 249, 249)
            AddHandler tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).ItemClick, AddressOf eventoMenuTile
            toolTipItem1 = New DevExpress.Utils.SuperToolTip()
            toolTipItem1.Items.Add("Volta para tela anterior!")
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).SuperTip = toolTipItem1

            funcoesLocais.TileAdicionaGrupoItem("", "PAGAMENTO TICKET", Nothing, tcMenu.Groups(grupIndice), grupIndice, SetorTileEvento.PRODUTOS, "White", "", TileItemSize.Medium, Nothing, Nothing, Nothing, TileItemContentAlignment.TopLeft, 0, TileItemContentAlignment.BottomLeft, 0, HorzAlignment.Default)
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).Image = My.Resources.pagamento40x40_claro
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).ImageAlignment = TileItemContentAlignment.TopLeft
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).AppearanceItem.Normal.BorderColor = Color.FromArgb(249, 249, 249)
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).AppearanceItem.Normal.BackColor = Color.FromArgb(249, 249, 249)
            AddHandler tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).ItemClick, AddressOf eventoMenuTile
            toolTipItem1 = New DevExpress.Utils.SuperToolTip()
            toolTipItem1.Items.Add("PAGAMENTO DO TICKET!")
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).SuperTip = toolTipItem1

            funcoesLocais.TileAdicionaGrupoItem("", "MANOBRISTA", Nothing, tcMenu.Groups(grupIndice), grupIndice, SetorTileEvento.PRODUTOS, "White", "", TileItemSize.Medium, Nothing, Nothing, Nothing, TileItemContentAlignment.TopLeft, 0, TileItemContentAlignment.BottomLeft, 0, HorzAlignment.Default)
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).Image = My.Resources.Manobrista
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).ImageAlignment = TileItemContentAlignment.TopLeft
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).AppearanceItem.Normal.BorderColor = Color.FromArgb(249, 249, 249)
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).AppearanceItem.Normal.BackColor = Color.FromArgb(249, 249, 249)
            AddHandler tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).ItemClick, AddressOf eventoMenuTile
            toolTipItem1 = New DevExpress.Utils.SuperToolTip()
            toolTipItem1.Items.Add("SOLICITAR MANOBRISTA!")
            tcMenu.Groups(grupIndice).Items(tcMenu.Groups(grupIndice).Items.Count - 1).SuperTip = toolTipItem1

        Catch ex As Exception
            ' If an exception is raised part way through, the tiles added before it stay on the
            ' bar and the rest are never created.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the form into its starting state. The menu, report selection, grid and filter setup run
    ''' only after the store checklist is filled.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try

            ' The date is built from its parts, so it is the first day of the current month
            ' whatever the culture's date order.
            dtpDataInicial.EditValue = New Date(Date.Now.Year, Date.Now.Month, 1)
            ' Together with the start date above, the default range runs from the first of the
            ' current month up to today, with the time part of today removed.
            dtpDataFinal.EditValue = Date.Now.Date
            ' The start time is set to midnight, so the default period starts at the beginning of
            ' the first day.
            tseHoraInicial.EditValue = New TimeSpan(0, 0, 0)
            tseHoraInicial.EditValue = New TimeSpan(0, 0, 0)

            Call CarregaEmpresaSelecao()
            Call CriaMenuOpcoes()
            Call GeraSelecaoRelatorios()
            Call DesabilitaCamposHora(False)
            Call MontagemGrid()
            Call OcultaCamposFiltroRelatorio()

            ' The sales report store is taken from the first licensed client, whatever is checked
            ' in chkEmpresas. If the license has no clients, this line throws and goes to the
            ' catch, after all the setup calls above have already run.
            vendasFuncoes.Relatorios.VendasProdutos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    ''' <summary>
    ''' Fills the store checklist with one entry per licensed client. Each entry's value is the
    ''' IdLoja and its text is the trade name followed by the id, for example "Name (5)" for IdLoja
    ''' 5.
    ''' </summary>
    Public Sub CarregaEmpresaSelecao()
        Try
            chkEmpresas.Properties.Items.Clear()
            ' With "|" as the separator, the editor's text lists the checked stores joined by that
            ' character.
            chkEmpresas.Properties.SeparatorChar = "|"c
            ' With no licensed clients, the loop does not run and the list stays empty.
            For i As Long = 0 To licenca.Cliente.Count - 1
                ' The entry is checked and enabled only when the license has exactly one client.
                ' With two or more clients, every entry starts unchecked and the user must choose.
                If i = 0 And licenca.Cliente.Count = 1 Then
                    chkEmpresas.Properties.Items.Add(licenca.Cliente(i).DadosFiscais.IdLoja, licenca.Cliente(i).DadosFiscais.Fantasia + " (" & licenca.Cliente(i).DadosFiscais.IdLoja & ")", CheckState.Checked, True)
                Else
                    chkEmpresas.Properties.Items.Add(licenca.Cliente(i).DadosFiscais.IdLoja, licenca.Cliente(i).DadosFiscais.Fantasia + " (" & licenca.Cliente(i).DadosFiscais.IdLoja & ")")
                End If
            Next

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the current report without touching the filter values. It removes the grid and chart
    ''' data, opens the filter pane and hides the chart area. When focarCampo is True, focus moves
    ''' to the start date so a new search can be typed straight away.
    ''' </summary>
    Sub NovoRelatorio(focarCampo As Boolean)
        Try

            grdControlRelatorio.DataSource = Nothing
            chcGrafico.DataSource = Nothing
            ' Setting the DataSource to Nothing does not remove series that were already created.
            ' Clearing them here makes the next report start with an empty chart.
            chcGrafico.Series.Clear()
            nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Expanded
            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            If focarCampo = True Then
                dtpDataInicial.Focus()
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

#Region "Metodos do relatório"
    ''' <summary>
    ''' Requests a reprint of the fiscal coupon for the focused grid row by building a
    ''' cls_dados_consulta_impressora request and handing it to impressor.GravaSolicitacaoImpressor.
    ''' </summary>
    Public Sub ReimprimirCupomFiscal()
        Try

            ' If the grid has no rows, or no data row is focused, the method ends without any
            ' message.
            If grdViewRelatorio.RowCount > 0 Then

                Dim View As DataRow = Me.grdViewRelatorio.GetFocusedDataRow
                If Not IsNothing(View) Then
                    ' The checks run in order: ECF emitters are refused, then rows with no
                    ' emitter, then rows with no coupon number. Each refusal shows a message and
                    ' stops before any request is built.
                    If View("emissor").ToString = "ECF" Then
                        MsgBox("Não é permitido a reimpressão do cupom com ECF, somente SAT ou NFCe, operação cancelada!", vbCritical, "Cydarel")
                        Exit Sub

                    ElseIf View("emissor").ToString = "" Then
                        MsgBox("Emissor não informado, operação cancelada!", vbCritical, "Cydarel")
                        Exit Sub

                    ElseIf View("emissor_cupom").ToString = "" Then
                        MsgBox("Nº do cupom não informado, operação cancelada!", vbCritical, "Cydarel")
                        Exit Sub
                    End If

                    Dim dados As New cls_dados_consulta_impressora

                    With dados
                        ' As in NovoFormLoad, the store comes from the first licensed client, not
                        ' from the store on the selected row.
                        .IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                        .LocalImpressao = "CAIXA"
                        ' Both BALCAO and BILHETERIA map to ECOMMERCE, CARTAO maps to COMANDA and
                        ' MESA maps to RESTAURANTE. A module not listed here leaves ModuloVenda
                        ' unassigned by this code.
                        Select Case View("modulo").ToString
                            Case "BALCAO"
                                .ModuloVenda = ModuloVendaEnum.ECOMMERCE
                            Case "BILHETERIA"
                                .ModuloVenda = ModuloVendaEnum.ECOMMERCE

                            Case "CARTAO"
                                .ModuloVenda = ModuloVendaEnum.COMANDA
                            Case "DELIVERY"
                                .ModuloVenda = ModuloVendaEnum.DELIVERY
                            Case "MESA"
                                .ModuloVenda = ModuloVendaEnum.RESTAURANTE
                        End Select

                        .NumeroControle = View("numero_pedido").ToString

                        ' ECF and empty emitters were already refused above. Any emitter other
                        ' than SAT or NFCE gets past those checks but leaves OperacaoSolicitada
                        ' unassigned here.
                        Select Case View("emissor").ToString
                            Case "SAT"
                                .OperacaoSolicitada = OperacaoSolicitadaImpressaoEnum.REIMPRIMIR_CUPOM_FISCAL_SAT
                            Case "NFCE"
                                .OperacaoSolicitada = OperacaoSolicitadaImpressaoEnum.REIMPRIMIR_NFCE
                        End Select

                        .SetorOperacaoImpressao = SetorOperacaoImpressaoEnum.IMPRIME_CAIXA
                        .SetorSolicitacao = SetorSolicitacaoImpressaoEnum.EXPEDICAO_MONITOR_GW
                    End With

                    ' The success message appears only if this call returns normally. If it
                    ' throws, the catch logs the error and no message is shown.
                    Call impressor.GravaSolicitacaoImpressor(dados, True)
                    MsgBox("Operação concluída com sucesso", vbOKOnly + vbInformation, "Cydarel")

                End If
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
#End Region


End Class
