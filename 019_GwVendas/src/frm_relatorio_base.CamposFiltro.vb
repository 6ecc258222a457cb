' Adjusts the report form's filter panel to the selected report. A single method first resets a
' fixed set of layout items, menu entries and combo lists to a default state. It then applies
' per-report changes based on the relatorioSelecionado field, and finally per-option changes based
' on the current text of cboSelecaoRelatorio. Because the two Select blocks run in that order, the
' second can override the first. The result depends on both values at call time.
Imports DevExpress.XtraLayout

Partial Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs the reset step, then the report-type step, then the selection-text step. Some settings
    ''' (menu Items(0) and Items(3), the date and hour items' visibility, the Enabled state of the
    ''' date items) are changed here but never reset at the top, so they carry over from earlier
    ''' calls.
    ''' </summary>
    Public Sub OcultaCamposFiltroRelatorio()

        Try

            ' Defaults for every call: companies hidden, the "do not print chart" option shown,
            ' and the linked-client-only option hidden. Most cases below only hide the chart
            ' option again.
            lciEmpresas.Visibility = Utils.LayoutVisibility.Never
            lciNaoImprimirGrafico.Visibility = Utils.LayoutVisibility.Always
            lciSomenteVendaComClienteVinculado.Visibility = Utils.LayoutVisibility.Never
            '---------------------------------------------------------------------------

            '---------------------------------------------------------------------------
            lciTxtCriterioPesquisa.Visibility = Utils.LayoutVisibility.Never
            ' Clears the numeric-criterion flag and the text, so a value typed for an earlier
            ' selection is not kept. Only the card and closing-number cases below set the flag to
            ' True again.
            campoTextCriterioPesquisaEhNumerico = False
            txtCriterioPesquisa.Text = ""
            '---------------------------------------------------------------------------
            lciModeloImpressao.Visibility = Utils.LayoutVisibility.Never
            ' Status starts hidden with an empty list. Cases that use it can then add items
            ' without duplicating those from a previous call.
            lciStatus.Visibility = Utils.LayoutVisibility.Never
            tcMenu.Groups(0).Items(4).Visible = False
            cboStatus.Properties.Items.Clear()
            '---------------------------------------------------------------------------
            tcMenu.Groups(0).Items(5).Visible = False
            '---------------------------------------------------------------------------
            Select Case relatorioSelecionado
                Case GwOffice.EnumGw.DescricaoPerfilEnum.Quantidade_de_Pessoas
                    lciEmpresas.Visibility = Utils.LayoutVisibility.Always
                ' Items(3) is hidden for Inventario but never set visible in this method, so it
                ' stays hidden for later calls on the same form.
                Case GwOffice.EnumGw.DescricaoPerfilEnum.Inventario
                    tcMenu.Groups(0).Items(3).Visible = False

                ' Mapa_de_Vendas, Amarracao_Produto, Imposto and Produto get identical settings:
                ' chart option hidden, filter pane collapsed, menu entries 0 and 5 hidden, pane
                ' enabled. Estoque differs only in leaving the pane expanded.
                Case GwOffice.EnumGw.DescricaoPerfilEnum.Mapa_de_Vendas
                    lciNaoImprimirGrafico.Visibility = Utils.LayoutVisibility.Never
                    nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Collapsed
                    lciTxtCriterioPesquisa.Visibility = Utils.LayoutVisibility.Never
                    tcMenu.Groups(0).Items(5).Visible = False
                    tcMenu.Groups(0).Items(0).Visible = False
                    nbcFiltro.Enabled = True

                Case GwOffice.EnumGw.DescricaoPerfilEnum.Amarracao_Produto
                    lciNaoImprimirGrafico.Visibility = Utils.LayoutVisibility.Never
                    nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Collapsed

                    lciTxtCriterioPesquisa.Visibility = Utils.LayoutVisibility.Never
                    tcMenu.Groups(0).Items(5).Visible = False
                    tcMenu.Groups(0).Items(0).Visible = False
                    nbcFiltro.Enabled = True

                Case GwOffice.EnumGw.DescricaoPerfilEnum.Imposto
                    lciNaoImprimirGrafico.Visibility = Utils.LayoutVisibility.Never
                    nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Collapsed
                    lciTxtCriterioPesquisa.Visibility = Utils.LayoutVisibility.Never
                    tcMenu.Groups(0).Items(5).Visible = False
                    tcMenu.Groups(0).Items(0).Visible = False
                    nbcFiltro.Enabled = True
                Case GwOffice.EnumGw.DescricaoPerfilEnum.Produto
                    lciNaoImprimirGrafico.Visibility = Utils.LayoutVisibility.Never
                    nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Collapsed

                    lciTxtCriterioPesquisa.Visibility = Utils.LayoutVisibility.Never
                    tcMenu.Groups(0).Items(5).Visible = False
                    tcMenu.Groups(0).Items(0).Visible = False
                    nbcFiltro.Enabled = True

                Case GwOffice.EnumGw.DescricaoPerfilEnum.Estoque
                    lciNaoImprimirGrafico.Visibility = Utils.LayoutVisibility.Never
                    nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Expanded
                    lciTxtCriterioPesquisa.Visibility = Utils.LayoutVisibility.Never
                    tcMenu.Groups(0).Items(5).Visible = False
                    tcMenu.Groups(0).Items(0).Visible = False
                    nbcFiltro.Enabled = True

                ' Re-shows menu entry 4, which the reset step hides on every call.
                Case GwOffice.EnumGw.DescricaoPerfilEnum.Formas_de_Pagamento
                    tcMenu.Groups(0).Items(4).Visible = True

                Case GwOffice.EnumGw.DescricaoPerfilEnum.TelaPrevisaoMovimento
                    lciNaoImprimirGrafico.Visibility = Utils.LayoutVisibility.Never
                    nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Expanded
                    nbcFiltro.Enabled = True
                    '---------------------------------------------------------------------------
                    cboModeloImpressao.Properties.Items.Clear()
                    ' The list is cleared first, so repeated calls keep exactly these two entries,
                    ' with "Listagem" preselected.
                    cboModeloImpressao.Properties.Items.Add("Listagem")
                    cboModeloImpressao.Properties.Items.Add("SubGrupo")
                    cboModeloImpressao.Text = "Listagem"
                    lciModeloImpressao.Visibility = Utils.LayoutVisibility.Always
                    '---------------------------------------------------------------------------
                    lciStatus.Text = "Status Venda"
                    lciStatus.Visibility = Utils.LayoutVisibility.Always
                    ' Adding is safe because cboStatus was emptied during the reset step. "BAIXA
                    ' REALIZADA" is preselected.
                    cboStatus.Properties.Items.Add("BAIXA REALIZADA")
                    cboStatus.Properties.Items.Add("VENDA PENDENTE")
                    cboStatus.Properties.Items.Add("TODAS")
                    cboStatus.Text = "BAIXA REALIZADA"
                    tcMenu.Groups(0).Items(5).Visible = True
                    tcMenu.Groups(0).Items(0).Visible = False
                    ' Date and hour items are hidden here but not restored by the reset step, so
                    ' they remain hidden after switching to another report on the same form.
                    lciDataInicial.Visibility = Utils.LayoutVisibility.Never
                    lciDataFinal.Visibility = Utils.LayoutVisibility.Never
                    lciHoraInicial.Visibility = Utils.LayoutVisibility.Never
                    lciHoraFinal.Visibility = Utils.LayoutVisibility.Never
                    lciHabilitaHora.Visibility = Utils.LayoutVisibility.Never
                    '---------------------------------------------------------------------------


                Case GwOffice.EnumGw.DescricaoPerfilEnum.Delivery
                    ' Several settings are written twice in this case; only the last write counts.
                    ' Trace: the chart option goes Never, then Always (111), then Never (126), so
                    ' it ends hidden. The pane goes Collapsed, then Expanded (112), so it ends
                    ' expanded.
                    lciNaoImprimirGrafico.Visibility = Utils.LayoutVisibility.Never
                    nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Collapsed
                    tcMenu.Groups(0).Items(5).Visible = False
                    tcMenu.Groups(0).Items(0).Visible = False
                    '-------------------------------------------------
                    lciNaoImprimirGrafico.Visibility = Utils.LayoutVisibility.Always
                    nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Expanded
                    nbcFiltro.Enabled = True

                    ' The same status item as TelaPrevisaoMovimento, with a different label and a
                    ' two-entry list.
                    lciStatus.Text = "Status Venda ( Somente Delivery )"
                    lciStatus.Visibility = Utils.LayoutVisibility.Always
                    cboStatus.Properties.Items.Add("BAIXA REALIZADA")
                    cboStatus.Properties.Items.Add("TODOS OS PEDIDOS")
                    cboStatus.Text = "BAIXA REALIZADA"
                    lciHabilitaHora.Visibility = Utils.LayoutVisibility.Never
                    lciDataInicial.Visibility = Utils.LayoutVisibility.Never
                    lciDataFinal.Visibility = Utils.LayoutVisibility.Never
                    lciHoraInicial.Visibility = Utils.LayoutVisibility.Never
                    lciHoraFinal.Visibility = Utils.LayoutVisibility.Never
                    lciSelecaoRelatorio.Visibility = Utils.LayoutVisibility.Never
                    lciNaoImprimirGrafico.Visibility = Utils.LayoutVisibility.Never

                Case GwOffice.EnumGw.DescricaoPerfilEnum.Fidelidade
                    lciHoraInicial.Visibility = Utils.LayoutVisibility.Never
                    lciHoraFinal.Visibility = Utils.LayoutVisibility.Never
                    ' This changes the layout item's Name, not its caption, so any lookup of this
                    ' item by name afterwards sees "TICKET".
                    lciGrid.Name = "TICKET"
                    lciHabilitaHora.Visibility = Utils.LayoutVisibility.Never
                    lciNaoImprimirGrafico.Visibility = Utils.LayoutVisibility.Never
                    ' Refills the selection combo and sets its text to "RESUMIDO". That is the
                    ' text the next Select reads, and it matches none of its cases, so for
                    ' Fidelidade the selection step changes nothing.
                    cboSelecaoRelatorio.Properties.Items.Clear()
                    cboSelecaoRelatorio.Properties.Items.Add("RESUMIDO")
                    cboSelecaoRelatorio.Properties.Items.Add("DETALHADO")
                    cboSelecaoRelatorio.Text = "RESUMIDO"
            End Select

            ' Selection step. It runs after the report-type step and can override it. Example:
            ' with Quantidade_de_Pessoas and "Listagem Abc", the chart option is shown by the
            ' reset, left alone by the first Select, and then hidden here. Texts must match the
            ' combo's text exactly as written to take effect.
            Select Case cboSelecaoRelatorio.Text
                Case "Listagem de produtos",
                     "Por Grupo",
                     "Por SubGrupo",
                     "Por Grupo e SubGrupo",
                     "QrCode Cardápio Digital"

                    lciNaoImprimirGrafico.Visibility = Utils.LayoutVisibility.Never


                Case "Cupons Listagem",
                     "Cupons Por Nº Fechamento",
                     "Cupons Por Nº Caixa",
                     "Cupons Excluídos Listagem"

                    lciNaoImprimirGrafico.Visibility = Utils.LayoutVisibility.Never

                Case "Cortesias Realizadas"
                    lciNaoImprimirGrafico.Visibility = Utils.LayoutVisibility.Never

                Case "Penduras Pendentes",
                     "Extrato por Cliente",
                     "Penduras Saldo Devedor",
                     "Penduras com Crédito"
                    ' These pendura listings disable the hour switch and date items at the
                    ' layout-item level. That state persists until a case such as the one at 170
                    ' enables them again.
                    lciNaoImprimirGrafico.Visibility = Utils.LayoutVisibility.Never
                    lciHabilitaHora.Enabled = False
                    lciDataInicial.Enabled = False
                    lciDataFinal.Enabled = False


                Case "Penduras Realizadas",
                     "Acertos de Saldo",
                     "Débitos Manuais",
                     "Crédito Realizados"
                    ' Re-enables the layout items that the previous case disables.
                    lciHabilitaHora.Enabled = True
                    lciDataInicial.Enabled = True
                    lciDataFinal.Enabled = True
                    lciNaoImprimirGrafico.Visibility = Utils.LayoutVisibility.Never


                Case "Troco Extra Listagem"
                    lciNaoImprimirGrafico.Visibility = Utils.LayoutVisibility.Never

                Case "Pagamentos Listagem",
                     "Retiradas Listagem"
                    lciNaoImprimirGrafico.Visibility = Utils.LayoutVisibility.Never

                Case "Descontos Listagem",
                     "Descontos Por Grupo e SubGrupo Listagem",
                     "Descontos Por Grupo de Descontos Listagem"
                    lciNaoImprimirGrafico.Visibility = Utils.LayoutVisibility.Never

                Case "Excluídos Listagem",
                     "Desistência de Balcão Listagem"
                    lciNaoImprimirGrafico.Visibility = Utils.LayoutVisibility.Never

                ' These selections reach an empty case. The chart option keeps whatever the
                ' earlier steps left.
                Case "Excluídos Agrupado",
                     "Excluídos Por Grupo e SubGrupo Agrupado",
                     "Excluídos Por Grupo e SubGrupo Listagem",
                     "Excluídos Por Módulo Listagem",
                     "Excluídos Por Módulo Agrupado",
                     "Excluídos Por Período Listagem",
                     "Excluídos Por Período Agrupado"

                Case "Listagem Insumos",
                     "Insumos Por Grupo e SubGrupo listagem",
                     "Insumos Por Fornecedor listagem",
                     "Insumos Pelo Produto Principal listagem"
                    lciNaoImprimirGrafico.Visibility = Utils.LayoutVisibility.Never


                Case "Cliente Listagem",
                     "Cliente Agrupado"
                    ' Shows the linked-client-only option, which the reset step hides on every
                    ' call.
                    lciSomenteVendaComClienteVinculado.Visibility = Utils.LayoutVisibility.Always

                Case "Listagem Abc"
                    lciNaoImprimirGrafico.Visibility = Utils.LayoutVisibility.Never

                Case "Cmv listagem",
                     "Cmv Por Grupo e SubGrupo listagem"
                    lciNaoImprimirGrafico.Visibility = Utils.LayoutVisibility.Never

                ' Lookup by card number only: the numeric criterion field is shown and the date
                ' controls and hour switch are disabled. Focus moves to the text box so the number
                ' can be typed at once.
                Case "Número do Cartão"
                    lciTxtCriterioPesquisa.Visibility = Utils.LayoutVisibility.Always
                    campoTextCriterioPesquisaEhNumerico = True
                    lciTxtCriterioPesquisa.Text = "Número da Mesa/Cartão"
                    ' These disable the editor controls themselves rather than their layout items,
                    ' so they are separate from the lciData Enabled state set at 164 and 174.
                    dtpDataInicial.Enabled = False
                    dtpDataFinal.Enabled = False
                    chkHabilitaHora.Enabled = False
                    txtCriterioPesquisa.Focus()

                ' Like "Número do Cartão", but the date range and hour switch stay enabled, so the
                ' card number is combined with a period.
                Case "Data de Agrupado e Cartão"
                    lciTxtCriterioPesquisa.Visibility = Utils.LayoutVisibility.Always
                    campoTextCriterioPesquisaEhNumerico = True
                    lciTxtCriterioPesquisa.Text = "Número da Mesa/Cartão"
                    dtpDataInicial.Enabled = True
                    dtpDataFinal.Enabled = True
                    chkHabilitaHora.Enabled = True
                    txtCriterioPesquisa.Focus()

                ' Same layout as the card lookup, with the caption changed to the closing number.
                Case "Número de Fechamento"
                    lciTxtCriterioPesquisa.Visibility = Utils.LayoutVisibility.Always
                    campoTextCriterioPesquisaEhNumerico = True
                    lciTxtCriterioPesquisa.Text = "Número do Fechamento"
                    dtpDataInicial.Enabled = False
                    dtpDataFinal.Enabled = False
                    chkHabilitaHora.Enabled = False
                    txtCriterioPesquisa.Focus()

                Case "Data Desagrupado e Cartão"
                    lciTxtCriterioPesquisa.Visibility = Utils.LayoutVisibility.Always
                    campoTextCriterioPesquisaEhNumerico = True
                    lciTxtCriterioPesquisa.Text = "Número da Mesa/Cartão"
                    dtpDataInicial.Enabled = True
                    dtpDataFinal.Enabled = True
                    chkHabilitaHora.Enabled = True
                    txtCriterioPesquisa.Focus()

                ' The criterion field stays hidden, yet the numeric flag is still set to True, the
                ' caption is still written and focus still goes to the text box. The date controls
                ' are enabled.
                Case "Data Desagrupado"
                    lciTxtCriterioPesquisa.Visibility = Utils.LayoutVisibility.Never
                    campoTextCriterioPesquisaEhNumerico = True
                    lciTxtCriterioPesquisa.Text = "Número da Mesa/Cartão"
                    dtpDataInicial.Enabled = True
                    dtpDataFinal.Enabled = True
                    chkHabilitaHora.Enabled = True
                    txtCriterioPesquisa.Focus()

                ' Same settings as "Data Desagrupado".
                Case "Data Agrupado"
                    lciTxtCriterioPesquisa.Visibility = Utils.LayoutVisibility.Never
                    campoTextCriterioPesquisaEhNumerico = True
                    lciTxtCriterioPesquisa.Text = "Número da Mesa/Cartão"
                    dtpDataInicial.Enabled = True
                    dtpDataFinal.Enabled = True
                    chkHabilitaHora.Enabled = True
                    txtCriterioPesquisa.Focus()

            End Select

        Catch ex As Exception
            ' Any exception stops the remaining steps and is handed to
            ' funcoesLocais.GravaErroGeral instead of propagating. The form can be left with only
            ' part of the layout applied.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

End Class
