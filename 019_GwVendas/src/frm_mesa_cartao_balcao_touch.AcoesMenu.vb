' Menu actions of the touch sales form for table (MESA), card (CARTAO) and counter (BALCAO) sales.
' Most actions first call funcoesLocais.VerificaVendaAberta and stop when it returns True. They
' then open a dialog that is kept in a form-level variable, created on first use and reused on
' later calls. Afterwards they reset the screen with NovaVenda or refresh the sold-items grid with
' CarregaListagemProdutosVendidos. Shared state is read from vendasFuncoes.LancamentoDados,
' linhaSelecionadaGrid and strCodigoBarrasDigitado. Exceptions go to funcoesLocais.GravaErroGeral,
' except in TefAdm, which shows a message box.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class frm_mesa_cartao_balcao_touch
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Reopens the composition screen of a sold combo, pizza or hamburger item, then reloads the
    ''' sold-items grid. An empty grid or a missing focused row ends the method before anything is
    ''' changed.
    ''' </summary>
    Sub EditaProdutoEspecial()
        Try
            If ltViewProdutos.RowCount <= 0 Then Exit Sub
            ' Focus is moved back to the row stored in linhaSelecionadaGrid, so the row read below
            ' is that one and not whatever the grid focused in the meantime.
            ltViewProdutos.FocusedRowHandle = linhaSelecionadaGrid
            Dim linhaGrid As DataRow = ltViewProdutos.GetFocusedDataRow
            If IsNothing(linhaGrid) Then Exit Sub
            cadastro.Produtos.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja
            ' A positive CodigoProduto in the current launch takes precedence; only a code of zero
            ' or less falls back to the grid row's codigo_produto column.
            If vendasFuncoes.LancamentoDados.CodigoProduto > 0 Then
                cadastro.Produtos.DadosGerais.CodigoProduto = vendasFuncoes.LancamentoDados.CodigoProduto
            Else
                cadastro.Produtos.DadosGerais.CodigoProduto = linhaGrid.Item("codigo_produto").ToString()
            End If

            ' Any tipo_produto other than the three listed opens nothing, but the grid is still
            ' reloaded below. COMBO converts principal_id with CInt and the other two with CDbl. A
            ' non-numeric value throws and is logged by the Catch, so no form opens.
            Select Case linhaGrid.Item("tipo_produto")
                Case "COMBO"
                    form_touch_sub_prod_obs.AbreFormularioCombo(False, CInt(linhaGrid.Item("principal_id").ToString()))
                    Exit Select
                Case "PIZZA"
                    cadastro.Produtos.CarregaProdutosEspeciais(GwCadastro.OpcaoProdutosEspeciais.TODOS)
                    form_touch_sub_prod_obs.AbreFormularioPizza(False, CDbl(linhaGrid.Item("principal_id").ToString()))
                    Exit Select
                Case "HAMBURGUER"
                    form_touch_sub_prod_obs.AbreFormularioHamburguer(False, CDbl(linhaGrid.Item("principal_id").ToString()))
                    Exit Select
            End Select
            CarregaListagemProdutosVendidos(False)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Settles payment for the current sale. Depending on the module, this may start a new sale
    ''' directly, hand over to account closing, or show the receipt dialog followed by NovaVenda.
    ''' </summary>
    Sub RealizaRecebimento()
        Try
            ' Runs before any LancamentoDados value is checked below. The arguments are
            ' positional, so each value has to stay in its place.
            vendasFuncoes.CarregaVendaRealizadaListagem(False, False, TorvaBex.OrdenacaoProdutosVendidos.ID_ASC, False, False, True, False, False, False, TorvaBex.opcaoAgrupamentoProdutosVendidos.SEM_AGRUPAMENTO, False, False, True, TorvaBex.OpcaoSmsProdutoVendidos.TODOS, "", False, TorvaBex.OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0, True, True)
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case CytaRio.ModuloSistema.BALCAO
                    ' A launch terminal does not take payments here: a counter sale simply ends
                    ' with a new sale and no receipt dialog.
                    If configuracao.Caixa.TerminalLancamento Then
                        NovaVenda()
                        Exit Sub
                    End If

                    ' A counter sale with a total of zero or less is only paid when the licence
                    ' has Mesa or Cartao and the session was opened in one of those modules. For
                    ' example, with total 0 and Abertura.Modulo = MESA, Modulo becomes MESA and
                    ' the flow goes on to the receipt dialog. It does not go back into the MESA
                    ' case. In any other situation the method exits.
                    If vendasFuncoes.LancamentoDados.Total <= 0 Then
                        If licenca.Cliente.Item(0).Modulos.Mesa Or licenca.Cliente.Item(0).Modulos.Cartao Then
                            If vendasFuncoes.Abertura.Modulo = CytaRio.ModuloSistema.MESA Or vendasFuncoes.Abertura.Modulo = CytaRio.ModuloSistema.CARTAO Then
                                vendasFuncoes.LancamentoDados.Modulo = vendasFuncoes.Abertura.Modulo
                            Else
                                Exit Sub
                            End If
                        Else
                            Exit Sub
                        End If
                    End If
                    Exit Select

                ' For a table with an open sale, the order is finalized and the user is asked to
                ' close the account. The receipt dialog is never shown on this path. Answering No
                ' leaves everything as is, and Yes goes to AbreFechamentoConta. Without an open
                ' sale the flow goes on to the receipt dialog.
                Case CytaRio.ModuloSistema.MESA
                    If funcoesLocais.VerificaVendaAberta(False) Then
                        vendasFuncoes.MesaFinalizaPedido(True)
                        If MsgBox("Necessário realizar o fechamento da conta, deseja fechar agora?", MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.No Then Exit Sub
                        AbreFechamentoConta()
                        Exit Sub
                    End If

                Case CytaRio.ModuloSistema.CARTAO
                    ' A card sale finalizes any open order and then always goes on to the receipt
                    ' dialog.
                    If funcoesLocais.VerificaVendaAberta(False) Then
                        vendasFuncoes.MesaFinalizaPedido(True)
                    End If
                    Exit Select

            End Select
            ' The receipt dialog is skipped on launch terminals. NovaVenda below runs whatever the
            ' dialog's outcome.
            If configuracao.Caixa.TerminalLancamento = False Then
                If IsNothing(form_recebimento) Then form_recebimento = New frm_recebimento_venda
                form_recebimento.ShowDialog()
            End If
            NovaVenda()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' The same waiting-control dialog is shown in both branches. What differs is the follow-up on
    ''' success: with an order number above zero the screen starts a new sale, otherwise only the
    ''' sold-items grid is reloaded. Focus returns to this form in every case.
    ''' </summary>
    Sub ControleDeEspera()
        Try
            If IsNothing(form_controle_espera) Then form_controle_espera = New frm_controle_espera
            If vendasFuncoes.LancamentoDados.NumeroPedido > 0 Then
                form_controle_espera.ShowDialog()
                If form_controle_espera.operacaoConcluida Then
                    NovaVenda()
                End If
            Else
                form_controle_espera.ShowDialog()
                If form_controle_espera.operacaoConcluida Then
                    CarregaListagemProdutosVendidos(False)
                End If
            End If
            funcoesLocais.FocaFormulario(Me)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' The only action is the call to VerificaNivelAcessoUsuario with the TrocoExtra profile, made
    ''' when no sale blocks it.
    ''' </summary>
    Sub AbreTrocoExtra()
        Try
            If funcoesLocais.VerificaVendaAberta(True) = True Then
                Exit Sub
            End If
            funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.TrocoExtra)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as AbreTrocoExtra, using the RetiradaCaixa profile.
    ''' </summary>
    Sub AbrePagamentoRetirada()
        Try
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub
            funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.RetiradaCaixa)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the dialog held in form_controle_pedura, creating it on first use.
    ''' </summary>
    Sub AbreControlePendura()
        Try
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub
            If IsNothing(form_controle_pedura) Then form_controle_pedura = New frm_controle_pendura
            form_controle_pedura.ShowDialog()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same guard, followed by the AbrirGaveta profile call.
    ''' </summary>
    Sub AbreGaveta()
        Try
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub
            funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.AbrirGaveta)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub AbreCalculadora()
        Try
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub
            ' vendasFuncoes is assigned only when the calculator is first created. Later calls
            ' reuse that instance and its reference.
            If IsNothing(form_calculadora) Then form_calculadora = New TorvaBex.frm_calculadora With {.vendasFuncoes = vendasFuncoes}
            form_calculadora.ShowDialog()
            utilitarios.FocaFormulario(Me)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub AbreControleMoeda()
        Try
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub
            ' Opens the coin-counter dialog, created once and reused.
            If IsNothing(form_contador_moedas) Then form_contador_moedas = New frm_contador_moeda
            form_contador_moedas.ShowDialog()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' isPosPdv picks the profile passed on: True uses GerarCuponsPromocionais, and the default
    ''' False uses CancelarCupons.
    ''' </summary>
    Sub AbreControleCupons(Optional isPosPdv As Boolean = False)
        Try
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub
            If isPosPdv Then
                funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.GerarCuponsPromocionais)

            Else
                funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.CancelarCupons)
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub AbreMenuFiscal()
        Try
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub
            ' Opens the fiscal menu dialog, created once and reused.
            If IsNothing(form_menu_fiscal) Then form_menu_fiscal = New frm_menu_fiscal
            form_menu_fiscal.ShowDialog()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub TefAdm()
        Try
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub
            funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.TefAdm)
        Catch ex As Exception
            ' Unlike the other actions, an error here is shown to the user in a message box and is
            ' not passed to GravaErroGeral.
            MsgBox(ex.Message, vbCritical, "Cydarel")
        End Try
    End Sub

    ''' <summary>
    ''' Posts the manually typed code as a product sale. The text must be numeric and above zero:
    ''' "abc" or "0" exits and keeps the typed text. "00123" passes as 123 but is handed on as the
    ''' original string.
    ''' </summary>
    Sub GravaProdutoCodigoBarrasManual()
        Try
            If Not IsNumeric(strCodigoBarrasDigitado) Then Exit Sub
            If CDec(strCodigoBarrasDigitado) <= 0 Then Exit Sub
            form_touch_sub_prod_obs.codigoProdutoSelecionado = strCodigoBarrasDigitado
            form_touch_sub_prod_obs.GravaProdutoVenda()
            ' The buffer is cleared after a successful post and also in the Catch, so a failed
            ' post does not leave stale digits behind.
            strCodigoBarrasDigitado = ""
        Catch ex As Exception
            strCodigoBarrasDigitado = ""
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub FechamentoCaixa()
        Try
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub
            ' Same guard, then the FechamentoCaixaVisualizarProdutos profile call.
            funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.FechamentoCaixaVisualizarProdutos)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub ReimpressaoFechamentoCaixa()
        Try
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub
            ' Same guard, then the ReimpressaoFechamento profile call.
            funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.ReimpressaoFechamento)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub AbreMenuElevado()
        Try
            ' The view counts as grouped when the cart panel item is set to Always. That flag is
            ' passed to OcultaCamposFormVendas before either branch runs.
            Dim agrupado As Boolean = IIf(lciPnlCarrinho.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always, True, False)
            funcoesLocais.OcultaCamposFormVendas(agrupado)
            If agrupado Then
                If IsNothing(form_menu_elevado) Then form_menu_elevado = New frm_menu_elevado_touch
                form_menu_elevado.lciBtnFechar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                form_menu_elevado.lciBtnMinimizar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                form_menu_elevado.Dock = DockStyle.Fill
                ' A Form has to have TopLevel set to False before it can be added to another
                ' control's Controls. WinForms raises an exception otherwise.
                form_menu_elevado.TopLevel = False
                pagFechamentoCaixa.Controls.Add(form_menu_elevado)
                ' Docks whichever control is first in the page's collection, which is taken to be
                ' the embedded menu.
                pagFechamentoCaixa.Controls(0).Dock = DockStyle.Fill
                pagFechamentoCaixa.Show()
                form_menu_elevado.Show()
                pagFrameBase.SelectedPage = pagFechamentoCaixa
            Else
                ' When not grouped, the base frame shows the product subgroup page instead.
                pagFrameBase.SelectedPage = pagSubGrupoProdutos
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the header: the offline NFC-e warning, the clock and the SAT connection warning.
    ''' </summary>
    Sub HoraSistema()
        Try
            ' The timer is stopped while this runs so ticks cannot overlap. It is re-enabled at
            ' the end and in the Catch, so an error does not freeze the clock.
            tmrHora.Enabled = False
            ' The offline-coupon warning is used only with the NFC-e emitter and offline NFC-e
            ' enabled. Otherwise the label keeps whatever it showed before.
            If configuracao.Caixa.EmissorAtivo = MireVel.ModeloEmissor.NFCE And configuracao.Caixa.NfceOffLine Then
                If funcoesLocais.NfceCupomOffLine > 0 Then
                    ' For example, 3 pending coupons show "3 Cupon(s) não TRANSMITIDOS" in white
                    ' on dark red.
                    lblFantasia.Text = funcoesLocais.NfceCupomOffLine & " Cupon(s) não TRANSMITIDOS"
                    lblFantasia.BackColor = Color.DarkRed
                    lblFantasia.ForeColor = Color.White
                Else
                    LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lblFantasia.Text = StrConv(licenca.Cliente.Item(0).DadosFiscais.Fantasia, vbProperCase)
                    lblFantasia.BackColor = Color.White
                    lblFantasia.ForeColor = Color.Black
                End If
            End If
            ' Day/month/year followed by 24-hour time without seconds.
            lblDataHora.Text = Format(Date.Now, "dd/MM/yyyy") & " " & Format(Date.Now, "HH:mm")
            ' While the SAT reports days without connection, item 6 is hidden and the server label
            ' shows the day count in red.
            If vendasFuncoes.fiscal.Sat.InformacoesSat.DiasSemConexao > 0 Then
                LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                lblNomeServidor.Text = "SAT " & vendasFuncoes.fiscal.Sat.InformacoesSat.DiasSemConexao & " DIA(S) SEM INTERNET "
                lblNomeServidor.Appearance.BackColor = Color.DarkRed
                lblNomeServidor.Appearance.ForeColor = Color.WhiteSmoke
                Me.LayoutControlItem7.ControlMaxSize = New System.Drawing.Size(200, 0)

                ' The visibility of item 7 is flipped on every tick, so the warning blinks at the
                ' timer's interval.
                If LayoutControlItem7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                    LayoutControlItem7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                Else
                    LayoutControlItem7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                End If
            ElseIf LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then
                ' Connection is back: the box number and the server label return to their normal state.
                LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItem7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lblNomeServidor.Text = utilitarios.NomeServidor
                lblNomeServidor.Appearance.BackColor = Color.Transparent
                lblNomeServidor.Appearance.ForeColor = Color.FromArgb(128, 134, 139)
                Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(130, 0)
            End If
            tmrHora.Enabled = True
        Catch ex As Exception
            tmrHora.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the form instead of closing it, so the instance and its state remain available to the
    ''' other actions.
    ''' </summary>
    Sub FecharFormulario()
        If Me.Visible = True Then Me.Hide()
    End Sub

    Sub SelecaoModulos()
        Try
            ' After the guard, this form is hidden and module selection opens with CAIXA_ABERTO.
            ' AlteraCamposPorModuloSelecionado then adapts the fields once that dialog returns.
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub
            FecharFormulario()
            If IsNothing(form_selecao_modulos) Then form_selecao_modulos = New frm_selecao_modulos
            form_selecao_modulos.formularioChamada = OpcaoAberturaMenuEnum.CAIXA_ABERTO
            form_selecao_modulos.ShowDialog()
            AlteraCamposPorModuloSelecionado()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub CardapioFavorito()
        Try
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub
            If IsNothing(form_cardapio_favorito) Then form_cardapio_favorito = New frm_favoritos_cardapio
            form_cardapio_favorito.ShowDialog()
            ' The subgroup and product tiles are reloaded after the favorites dialog, so any
            ' changes made there show on the touch grid.
            form_touch_sub_prod_obs.CarregaSubGruposTile()
            form_touch_sub_prod_obs.CarregaProdutosTile()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens account closing. A counter sale is blocked by the open-sale check. A table or card
    ''' sale first finalizes its pending order, and other modules go straight to the dialog.
    ''' Afterwards a new sale starts on this touch form when Abertura.ETelaTouch is set, otherwise
    ''' on the keyboard form. That is why the keyboard form is created first.
    ''' </summary>
    Sub AbreFechamentoConta()
        Try
            If IsNothing(form_mesa_cartao_balcao_teclado) Then form_mesa_cartao_balcao_teclado = New frm_mesa_cartao_balcao_teclado
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case CytaRio.ModuloSistema.BALCAO
                    If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

                Case CytaRio.ModuloSistema.CARTAO, CytaRio.ModuloSistema.MESA
                    If funcoesLocais.VerificaVendaAberta(False) Then
                        vendasFuncoes.MesaFinalizaPedido(True)
                    End If
            End Select
            form_fechamento_conta.ShowDialog()
            If vendasFuncoes.Abertura.ETelaTouch Then
                NovaVenda()
            Else
                form_mesa_cartao_balcao_teclado.NovaVenda()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Same guard, finalization and new-sale routing as AbreFechamentoConta, around the table/card
    ''' grouping dialog.
    ''' </summary>
    Sub AbreAgruparMesaCartao()
        Try
            If IsNothing(form_mesa_cartao_balcao_teclado) Then form_mesa_cartao_balcao_teclado = New frm_mesa_cartao_balcao_teclado
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case CytaRio.ModuloSistema.BALCAO
                    If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

                Case CytaRio.ModuloSistema.CARTAO, CytaRio.ModuloSistema.MESA
                    If funcoesLocais.VerificaVendaAberta(False) Then
                        vendasFuncoes.MesaFinalizaPedido(True)
                    End If
            End Select
            form_agrupar_mesa_cartao.ShowDialog()
            If vendasFuncoes.Abertura.ETelaTouch Then
                NovaVenda()
            Else
                form_mesa_cartao_balcao_teclado.NovaVenda()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as AbreAgruparMesaCartao, around the ungrouping dialog.
    ''' </summary>
    Sub AbreDesagruparMesaCartao()
        Try
            If IsNothing(form_mesa_cartao_balcao_teclado) Then form_mesa_cartao_balcao_teclado = New frm_mesa_cartao_balcao_teclado
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case CytaRio.ModuloSistema.BALCAO
                    If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

                Case CytaRio.ModuloSistema.CARTAO, CytaRio.ModuloSistema.MESA
                    If funcoesLocais.VerificaVendaAberta(False) Then
                        vendasFuncoes.MesaFinalizaPedido(True)
                    End If
            End Select
            form_desagrupar_mesa_cartao.ShowDialog()
            If vendasFuncoes.Abertura.ETelaTouch Then
                NovaVenda()
            Else
                form_mesa_cartao_balcao_teclado.NovaVenda()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow, around the repique control dialog.
    ''' </summary>
    Sub ControleDeRepique()
        Try
            If IsNothing(form_mesa_cartao_balcao_teclado) Then form_mesa_cartao_balcao_teclado = New frm_mesa_cartao_balcao_teclado
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case CytaRio.ModuloSistema.BALCAO
                    If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

                Case CytaRio.ModuloSistema.CARTAO, CytaRio.ModuloSistema.MESA
                    If funcoesLocais.VerificaVendaAberta(False) Then
                        vendasFuncoes.MesaFinalizaPedido(True)
                    End If
            End Select
            form_controle_repique.ShowDialog()
            If vendasFuncoes.Abertura.ETelaTouch Then
                NovaVenda()
            Else
                form_mesa_cartao_balcao_teclado.NovaVenda()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow, around the launch-unblocking dialog. Like the three methods above, an error here
    ''' is logged with False.
    ''' </summary>
    Sub DesbloquearLancamento()
        Try
            If IsNothing(form_mesa_cartao_balcao_teclado) Then form_mesa_cartao_balcao_teclado = New frm_mesa_cartao_balcao_teclado
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case CytaRio.ModuloSistema.BALCAO
                    If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

                Case CytaRio.ModuloSistema.CARTAO, CytaRio.ModuloSistema.MESA
                    If funcoesLocais.VerificaVendaAberta(False) Then
                        vendasFuncoes.MesaFinalizaPedido(True)
                    End If
            End Select
            form_desbloqueio_lancamento.ShowDialog()
            If vendasFuncoes.Abertura.ETelaTouch Then
                NovaVenda()
            Else
                form_mesa_cartao_balcao_teclado.NovaVenda()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
End Class
