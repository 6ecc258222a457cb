' Sets up the sales receipt form: which layout items and buttons show for each sales module and
' setting, the on-screen keyboards, the tender list, and the payments already posted with their
' received and change totals. OcultaCamposPorModulo works in layers: a baseline reset, then
' overrides for the current module, then a touch-screen check, and last the pendura-credit
' override, which wins over the rest. The same flag baixaCreditoPendura also picks the tender list
' in CarregaFormasRecebimentoCadastro. CarregaRecebimentosLancados picks the order key by module
' and always finishes through AlteraGridsPagamento. Each method's Try/Catch passes exceptions to
' funcoesLocais.GravaErroGeral instead of letting them propagate.
Imports TorvaBex
Imports GwEnum
Imports GwCadastro

Partial Public Class frm_recebimento_venda
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variáveis Globais"

#End Region

#Region "Controles"

#End Region

#Region "Métodos"

    ''' <summary>
    ''' Every layout item and button state is first reset to a baseline, then changed for the
    ''' module. Because of this, the visibility result depends on the current module, settings and
    ''' pendura flag, not on what an earlier call left behind. txtNumeroPessoas.Text is not part of
    ''' that reset.
    ''' </summary>
    Public Sub OcultaCamposPorModulo()

        Try
            lciPosicao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciIdentificacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciCpf.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lciNumeroPessoas.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lciDddBalcao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciCelularBalcao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciNomeBalcao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciNumeroPedido.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciGridMesas.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciBtnIdentificacaoCliente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciBtnNovo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lciBtnRecebimento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lciBtnDesconto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lciBtnCalculadora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lciBtnContadorMoeda.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lciBtnAdicionarCliente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lciBtnBaixaSemServico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            txtNumeroPessoas.Enabled = True
            btnNovaVenda.Enabled = True
            btnDesconto.Enabled = True
            lciIdentificacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            ' The caption is restored because the DELIVERY branch renames this item to
            ' "Entregador".
            lciNumeroPedido.Text = "Nº do Pedido"

            ' Modules that match no Case keep the baseline layout unchanged.
            Select Case vendasFuncoes.LancamentoDados.Modulo

                Case ModuloSistema.BALCAO

                    ' Counter sales hide the new-sale button, order number and people count. The
                    ' people count comes back only when BalcaoPedirNumeroPessoas is on.
                    lciBtnNovo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciNumeroPedido.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciNumeroPessoas.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                    ' With identification on, the name field and identify button always show. The
                    ' DDD and mobile fields are added only when the chosen option is CELULAR.
                    If configuracao.Geral.BalcaoIdentificarVenda = True Then
                        If configuracao.Geral.balcaoIdentificacaoOpcao = Enuns.BalcaoIdentificacaoOpcao.CELULAR Then
                            lciDddBalcao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                            lciCelularBalcao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        End If
                        lciNomeBalcao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                        lciBtnIdentificacaoCliente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    End If

                    If configuracao.Geral.BalcaoPedirNumeroPessoas = True Then
                        lciNumeroPessoas.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        txtNumeroPessoas.Enabled = True
                        ' The people count starts at "1" each time this layout is applied.
                        txtNumeroPessoas.Text = "1"
                    End If

                    If configuracao.Geral.HabilitarServicoBalcao = True Then
                        lciBtnBaixaSemServico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    End If

                ' MODULO_BOX deliberately applies no overrides, so it keeps the baseline.
                Case ModuloSistema.MODULO_BOX

                Case ModuloSistema.CARTAO

                    lciMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    ' The Mesa field is reused as the card number field, so only its caption
                    ' changes.
                    lciMesa.Text = "Cartão"
                    If configuracao.Geral.CartaoVisualizarQtdPessoas = True Then
                        lciNumeroPessoas.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    Else
                        lciNumeroPessoas.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    End If

                    lciGridMesas.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                Case ModuloSistema.DELIVERY

                    lciMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    ' Delivery reuses the Mesa field as the control number and the order number
                    ' field as the courier. The people count is fixed at 1 and disabled, even
                    ' though the baseline enabled it.
                    lciMesa.Text = "Nº Ctrl"
                    lciCpf.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciNumeroPessoas.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    txtNumeroPessoas.Text = "1"
                    txtNumeroPessoas.Enabled = False

                    lciNumeroPedido.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciNumeroPedido.Text = "Entregador"

                    ' Focus starts on the control number field so the operator can type it first.
                    txtMesa.Select()

                Case ModuloSistema.MESA
                    ' The position field shows only when MesaPosicaoMesa is on; otherwise it stays
                    ' hidden from the baseline.
                    If configuracao.Geral.MesaPosicaoMesa Then
                        lciPosicao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    End If

                    lciMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciNumeroPessoas.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                    lciMesa.Text = "Mesa"
                    lciGridMesas.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            End Select

            ' This makes sure the position field is hidden in every module except MESA, whatever
            ' the branches above did.
            If vendasFuncoes.LancamentoDados.Modulo <> ModuloSistema.MESA Then
                lciPosicao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

            ' The keyboard area is shown only on touch screens. This reads Abertura.ETelaTouch,
            ' not the LancamentoDados module used above.
            If vendasFuncoes.Abertura.ETelaTouch = True Then
                lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

            ' The footer buttons are re-centred after their visibility changes, so hidden buttons
            ' leave no gaps.
            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, espacoBtnRodapeEsquerdo)
            'Caso seja baixa credito de pendura
            If baixaCreditoPendura = True Then
                btnDesconto.Enabled = False
                btnNovaVenda.Enabled = False
                lciDddBalcao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciCelularBalcao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciNomeBalcao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciNumeroPedido.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciGridMesas.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                ' When settling pendura credit, the footer keeps only the receive, calculator and
                ' coin counter buttons. New sale, discount and add-customer are hidden, and the
                ' module's identification fields are removed.
                lciBtnNovo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnRecebimento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciBtnDesconto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnCalculadora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciBtnContadorMoeda.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciBtnAdicionarCliente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciIdentificacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciCpf.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciNumeroPessoas.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                txtNumeroPessoas.Enabled = True
                btnNovaVenda.Enabled = False
                btnDesconto.Enabled = False
                ' The footer is centred a second time because this block changed which buttons are
                ' visible.
                funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, espacoBtnRodapeEsquerdo)
                ' Focus goes to the tender tree so the operator can pick a payment form straight
                ' away.
                tvFormasPagamento.Focus()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Each call builds a new numeric keyboard and embeds it in pcTeclado. The keyboard sector is
    ''' set first so typed input is routed to the receipt value.
    ''' </summary>
    Public Sub CarregaTecladoNumerico()

        Try

            Dim form As New frm_teclado_numerico

            funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.RECEBIMENTO_VALOR

            ' A Form must be non-top-level before WinForms allows it to be added to another
            ' control's Controls collection; adding it as top-level throws.
            form.TopLevel = False
            form.BackColor = pcTeclado.BackColor

            ' Old keyboards are disposed from the last index down, because disposing a child
            ' removes it from the collection. A forward loop would skip every other control.
            For i As Integer = pcTeclado.Controls.Count - 1 To 0 Step -1
                pcTeclado.Controls(i).Dispose()
            Next
            pcTeclado.Controls.Clear()
            pcTeclado.Controls.Add(form)
            form.Show()


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try

    End Sub

    ''' <summary>
    ''' The alphanumeric keyboard opens only for counter sales on a touch screen with sale
    ''' identification on. It is not opened again while campoFocadoTecladoAlfaNumerico is True, and
    ''' this method never clears that flag. A single instance is created lazily and reused, and the
    ''' module check reads Abertura, not LancamentoDados.
    ''' </summary>
    Public Sub CarregaTecladoAlfaNumerico()

        Try

            If vendasFuncoes.Abertura.Modulo = ModuloSistema.BALCAO And vendasFuncoes.Abertura.ETelaTouch = True Then
                If configuracao.Geral.BalcaoIdentificarVenda And campoFocadoTecladoAlfaNumerico = False Then
                    If IsNothing(form_teclado_alfa_local) Then
                        form_teclado_alfa_local = New frm_teclado_alfanumerico
                    End If

                    If form_teclado_alfa_local.Visible = False Then

                        campoFocadoTecladoAlfaNumerico = True

                        form_teclado_alfa_local.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
                        form_teclado_alfa_local.MaximizeBox = False
                        form_teclado_alfa_local.MinimizeBox = False

                        ' The keyboard window is reparented into this form and then placed centred
                        ' horizontally, a third of the way down. For example, with the form at
                        ' 1024x768 and the keyboard 800 wide, Location is (512 - 400, 256) = (112,
                        ' 256).
                        SetParent(form_teclado_alfa_local.Handle, Me.Handle)
                        form_teclado_alfa_local.Location = New Point(CInt((Me.Width / 2) - (form_teclado_alfa_local.Width / 2)), CInt(Me.Height / 3))
                        form_teclado_alfa_local.Show()
                    End If
                End If
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' The tender grid is bound to the list of payment forms. The store id is taken from the first
    ''' licence client's fiscal data before the list is loaded.
    ''' </summary>
    Public Sub CarregaFormasRecebimentoCadastro()

        Try
            cadastro.FormasRecebimento.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)

            ' Settling a pendura credit offers plain tender only (no pendura, courtesy, voucher or
            ' promotional). Every other sale gets the full list.
            If baixaCreditoPendura = True Then
                grdControlFormasPagamento.DataSource = cadastro.FormasRecebimento.CarregaFormasRecebimento(OpcaoFormasRecebimento.PDV_SEM_ESPECIAIS)
            Else
                grdControlFormasPagamento.DataSource = cadastro.FormasRecebimento.CarregaFormasRecebimento(OpcaoFormasRecebimento.PDV)
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try

    End Sub

    Function TratarPagementoslancados() As DataTable

        Try

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try

    End Function

    ''' <summary>
    ''' Loads the payments already posted for the current order and updates the received and change
    ''' labels. The order key depends on the module: NumeroPedido for counter, MesaCartao for card
    ''' and table, NumeroControleDelivery for delivery. A key of zero or less clears the grid but
    ''' leaves both labels untouched.
    ''' </summary>
    Public Sub CarregaRecebimentosLancados()

        Try

            Select Case vendasFuncoes.LancamentoDados.Modulo
                'Verifica se tem produtos lançados no pedido
                Case ModuloSistema.BALCAO
                    If vendasFuncoes.LancamentoDados.NumeroPedido > 0 Then
                        grdControlLancadas.DataSource = vendasFuncoes.CarregaPagamentosLancados(vendasFuncoes.LancamentoDados.Modulo, OrdenacaoProdutosVendidos.Item, False, False, False, False, "", True, 0L, Enuns.AgrupamentoRecebimento.NENHUM, "")
                        lblRecebimento.Text = utilitarios.FormataMoedaBrasil(CDec(vendasFuncoes.Recebimento.TotalRecebimento), True, 2)
                        ' Change is total received minus the total with service. For example, 100
                        ' received against 88 shows 12,00, and 50 received shows -38,00 while
                        ' money is still owed.
                        lblTroco.Text = utilitarios.FormataMoedaBrasil(CDec(vendasFuncoes.Recebimento.TotalRecebimento - vendasFuncoes.LancamentoDados.TotalComServico), True, 2)
                    Else
                        grdControlLancadas.DataSource = Nothing
                    End If

                'Verifica se tem produtos lançados no pedido
                Case ModuloSistema.CARTAO, ModuloSistema.MESA
                    If vendasFuncoes.LancamentoDados.MesaCartao > 0 Then
                        ' This is the same call as the counter branch, except that the fifth
                        ' Boolean argument is True.
                        grdControlLancadas.DataSource = vendasFuncoes.CarregaPagamentosLancados(vendasFuncoes.LancamentoDados.Modulo, OrdenacaoProdutosVendidos.Item, False, False, True, False, "", True, 0L, Enuns.AgrupamentoRecebimento.NENHUM, "")
                        lblRecebimento.Text = utilitarios.FormataMoedaBrasil(CDec(vendasFuncoes.Recebimento.TotalRecebimento), True, 2)
                        ' When MesaVerificaMesaSemServico returns True, change is measured against
                        ' Total without service. For example, with Total 100, TotalComServico 110
                        ' and 110 received, this gives 10,00 instead of 0,00.
                        If vendasFuncoes.MesaVerificaMesaSemServico() = False Then
                            lblTroco.Text = utilitarios.FormataMoedaBrasil(CDec(vendasFuncoes.Recebimento.TotalRecebimento - vendasFuncoes.LancamentoDados.TotalComServico), True, 2)
                        Else
                            lblTroco.Text = utilitarios.FormataMoedaBrasil(CDec(vendasFuncoes.Recebimento.TotalRecebimento - vendasFuncoes.LancamentoDados.Total), True, 2)
                        End If

                    Else
                        grdControlLancadas.DataSource = Nothing
                    End If

                Case ModuloSistema.DELIVERY
                    'Verifica se tem produtos lançados no pedido
                    If vendasFuncoes.LancamentoDados.NumeroControleDelivery > 0 Then
                        grdControlLancadas.DataSource = vendasFuncoes.CarregaPagamentosLancados(vendasFuncoes.LancamentoDados.Modulo, OrdenacaoProdutosVendidos.Item, False, False, False, False, "", True, 0L, Enuns.AgrupamentoRecebimento.NENHUM, "")
                        lblRecebimento.Text = utilitarios.FormataMoedaBrasil(CDec(vendasFuncoes.Recebimento.TotalRecebimento), True, 2)
                        lblTroco.Text = utilitarios.FormataMoedaBrasil(CDec(vendasFuncoes.Recebimento.TotalRecebimento - vendasFuncoes.LancamentoDados.TotalComServico), True, 2)
                    Else
                        grdControlLancadas.DataSource = Nothing
                    End If

            End Select

            ' This runs after every branch, including when no payments were loaded and when the
            ' module matched no Case.
            AlteraGridsPagamento()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try

    End Sub


#End Region

End Class
