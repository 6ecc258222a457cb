' Loads the general sales-control settings into the form's controls and writes them back. The
' settings come from two stores: the ControleVendasGeral section of a cls_configuracao object, and
' the Geral and Caixa sections of configuracaoDll. NovoForm loads combos, settings and the
' commission grid, then sets button state. ValidaCamposGravacao checks the input, saves the
' commission grid, then writes every control back to both stores. The configuracao field is
' recreated inside each method and released after use, while configuracaoDll is created on first
' need and kept between calls.
Partial Public Class frm_controle_vendas_geral
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The grid controls exist only after InitializeComponent, so the columns are built here once.
    ''' NovoForm binds data to them later.
    ''' </summary>
    Public Sub New()

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()
        ' The column field names must be in place before CarregaGridListagem binds its data
        ' source, or the bound fields would have no matching columns.
        CriaGrid()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().

    End Sub
#Region "Funções do Form"

    ''' <summary>
    ''' Defines the commission grid columns by field name: descricao, valor, setor_belnonex and id.
    ''' These names must match the fields of the data source set in CarregaGridListagem.
    ''' </summary>
    Public Sub CriaGrid()
        ' If any column call fails, the error is logged and the grid keeps whatever columns were
        ' already created.
        Try


            ' The arguments to CriaColunaGridGeral are positional. Only this column passes True as
            ' the third argument and uses a Count summary; the other three pass False and use Sum.
            UtilitariosDll.CriaColunaGridGeral(grdViewComissionamento, grdControlComissionamento, True, "descricao", "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Count, False, True, 0)

            UtilitariosDll.CriaColunaGridGeral(grdViewComissionamento, grdControlComissionamento, False, "valor", "Comissão", DevExpress.Utils.FormatType.None, False, True, "", True, True, True, False, "", True, 0, True, True, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            UtilitariosDll.CriaColunaGridGeral(grdViewComissionamento, grdControlComissionamento, False, "setor_belnonex", "Setor Garçom", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            UtilitariosDll.CriaColunaGridGeral(grdViewComissionamento, grdControlComissionamento, False, "id", "id", DevExpress.Utils.FormatType.None, False, True, "", True, False, True, False, "", True, 0, True, True, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            ' No rows are bound yet, so column widths can only fit the captions.
            ' CarregaGridListagem fits them again after binding.
            grdViewComissionamento.BestFitColumns()

        Catch ex As Exception
            Call ErroGeral.GravaErro(ex)
        End Try

    End Sub
    ''' <summary>
    ''' CarregaConfiguracao already reaches ChecaStatusBotoes through StatusComissaoPorSetor, but
    ''' that happens before any commission rows are bound. ChecaStatusBotoes therefore runs again
    ''' after CarregaGridListagem.
    ''' </summary>
    Public Sub NovoForm()
        Try

            CarregarCombos()
            CarregaConfiguracao()
            CarregaGridListagem()
            ChecaStatusBotoes()
            DesabilitaTransferenciaProducao()
        Catch ex As Exception
            Call ErroGeral.GravaErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' The commission tab follows chkComissaoPorSetor. When it is unchecked, the tab and the three
    ''' commission buttons are disabled directly. When it is checked, ChecaStatusBotoes decides the
    ''' button state. ValidaCamposGravacao later reads btnSalvarComissionamento.Enabled as the
    ''' validity flag.
    ''' </summary>
    Public Sub StatusComissaoPorSetor()

        If chkComissaoPorSetor.Checked Then
            abaComissionamento.Enabled = True
            ChecaStatusBotoes()

        Else
            abaComissionamento.Enabled = False
            btnAdicionaComissao.Enabled = False
            btnExcluir.Enabled = False
            btnSalvarComissionamento.Enabled = False
        End If


    End Sub

    Public Sub CarregaConfiguracao()

        Try

            ' Each load uses a fresh instance. ObtemIdConfiguracao fills IdConfiguracao, which
            ' CarregaConfiguracoes needs on the next step.
            configuracao = New cls_configuracao
            configuracao.ObtemIdConfiguracao()

            ' configuracaoDll is created only when missing, but ObterConfiguracao(0) runs on every
            ' load. In ValidaCamposGravacao it is called only when the object is first created.
            If IsNothing(configuracaoDll) Then configuracaoDll = New MireVel.Configuracao.Funcoes

            configuracaoDll.ObterConfiguracao(0)

            'verifica se existe uma configuraão, se existe carrega na tela
            If configuracao.ControleVendasGeral.CarregaConfiguracoes(configuracao.IdConfiguracao) Then

                ' These values are copied only when CarregaConfiguracoes returns True. The
                ' controls mix configuracaoDll's Geral and Caixa sections with
                ' ControleVendasGeral, so each control must be saved back to the matching store.
                chkDestacarAutoAtendimentoProducao.Checked = configuracaoDll.Geral.DestacarPedidoAutoAtendimentoProducao
                txtDescricaoModulo.Text = configuracaoDll.Geral.DescricaoModulo
                chkReciboExibirCodigoBarras.Checked = configuracaoDll.Geral.ReciboExibirCodigoBarras
                chkReciboExibirModulo.Checked = configuracaoDll.Geral.ReciboExibirModulo

                chkIgnorarEspeciais.Checked = configuracaoDll.Caixa.IgnorarProdutosEspeciais
                chkPenduraPadrao.Checked = configuracaoDll.Geral.PenduraNaoDebito
                chkReciboMesa.Checked = configuracaoDll.Geral.ReciboMesa
                chkReciboCartao.Checked = configuracaoDll.Geral.ReciboCartao
                chkReciboBalcao.Checked = configuracaoDll.Geral.ReciboBalcao
                chkReciboDelivery.Checked = configuracaoDll.Geral.ReciboDelivery
                chkImpressaoAgrupadaCartao.Checked = configuracaoDll.Geral.AgrupaPedidoPelaMesa
                chkNaoPreencherValorNoEnter.Checked = configuracaoDll.Geral.NaoPreencherValorEnterBaixa
                chkReciboResumoVenda.Checked = configuracaoDll.Geral.ReciboResumoVenda
                chkRepetirCabecalho.Checked = configuracaoDll.Geral.RepetirCabecalhoMesaCartao
                chkFocoBalcao.Checked = configuracaoDll.Caixa.FocarBalcao
                chkFocoDelivery.Checked = configuracaoDll.Caixa.FocarDelivery
                chkFocoMesaCartao.Checked = configuracaoDll.Caixa.FocarMesaCartao
                chkRestringirMesaSemServico.Checked = configuracaoDll.Geral.RestringirMesaSemServico
                chkServicoEmissaoAcrescimo.Checked = configuracaoDll.Geral.ServicoEmitirAcrescimo
                chkCobrarServico.Checked = configuracao.ControleVendasGeral.CobrarServico
                ' The limit is shown as Brazilian currency with 2 decimals. On save, the text is
                ' checked with IsNumeric before it is assigned back.
                txtLimitePendura.Text = UtilitariosDll.FormataMoedaBrasil(configuracao.ControleVendasGeral.LimitePenduraGeral, True, 2)
                ' Service value and acceptable change are assigned straight into Text, relying on
                ' Visual Basic's implicit conversion to string.
                txtValorServico.Text = configuracao.ControleVendasGeral.ValorServico
                txtValorTroco.Text = configuracao.ControleVendasGeral.ValorAceitavelTroco
                chkComissaoPorSetor.Checked = configuracao.ControleVendasGeral.ComissionamentoPorSetor
                chkMsgServicoNaoObrigatorio.Checked = configuracao.ControleVendasGeral.NaoExibirMsgServicoObrigatorio
                chkImprimiServicoManual.Checked = configuracao.ControleVendasGeral.ImprimirLinhaServicoManual
                chkSempreExibirServicoRecebimento.Checked = configuracao.ControleVendasGeral.SempreExibirServicoRecebimento
                chkTrabalharComImpProducao.Checked = configuracao.ControleVendasGeral.TrabalharComImpressoraProducao
                chkImprimirCupomInvertido.Checked = configuracao.ControleVendasGeral.ImprimirCupomPedidoInvertido
                chkImpCompCancelamentos.Checked = configuracao.ControleVendasGeral.ImprimirComprovanteCancelamento
                chkImprimirCancelamentoProducao.Checked = configuracao.ControleVendasGeral.ImprimirCancelamentoProducao
                chkImprimirReciboPagamento.Checked = configuracao.ControleVendasGeral.ImprimirReciboPagamento
                chkNaoImpProdPrecoZero.Checked = configuracao.ControleVendasGeral.NaoImprimirProdutosPrecoZero
                chkNaoImprimirObsExpedicao.Checked = configuracao.ControleVendasGeral.NaoImprimirObsExpedicao
                chkNaoPedirSenhaDesconto.Checked = configuracao.ControleVendasGeral.NaoPedirSenhaDesconto
                chkNaoImprimirRepique.Checked = configuracao.ControleVendasGeral.NaoImprimirRepique
                chkAceitarRecebPenduraSaldoNegativo.Checked = configuracao.ControleVendasGeral.AceitarPenduraSaldoNegativo
                chkAumentarFonteObs.Checked = configuracao.ControleVendasGeral.AumentarFonteObs
                chknaoImpLeituraXnaAbertCaixa.Checked = configuracao.ControleVendasGeral.NaoEmitirLeituraXAbertura
                chkPermitirDivisaoCupomFiscal.Checked = configuracao.ControleVendasGeral.PermitirDivisaoCupomFiscal
                chkEmitirCupomFiscalSemEmitrDocumento.Checked = configuracao.ControleVendasGeral.EmitirCupomFiscalSemDocumento
                chkRealizarBaixaModuloOrcamento.Checked = configuracao.ControleVendasGeral.RealizaBaixaModuloOrcamento
                chkNaoFecharCaixaMovimentoAberto.Checked = configuracao.ControleVendasGeral.NaoFecharCaixaMovimentoAberto
                chkImprimirComprovanteTransferencia.Checked = configuracao.ControleVendasGeral.ImprimirComprovanteTransferencia
                chkSelecionarTodosItensLancamento.Checked = configuracaoDll.Caixa.SelecionarTodosItensLancamento
                ' Setting Text selects the stored layout by its displayed text.
                cmbLayoutListaLancamento.Text = configuracaoDll.Geral.LayoutListagemProdutoLancamento
                chkFocarTelaVenda.Checked = configuracao.ControleVendasGeral.FocarTelaVendas


            Else
                ' With no stored configuration, only these three text boxes get "0" through
                ' implicit conversion. Every checkbox keeps its designer default.
                txtValorServico.Text = 0
                txtValorTroco.Text = 0
                txtValorComissao.Text = 0
            End If

            ' This runs in both branches, so the tab and buttons always match the checkbox as
            ' loaded.
            Call StatusComissaoPorSetor()

            ' The object is released here. Every other method creates its own cls_configuracao.
            configuracao = Nothing

        Catch ex As Exception
            Call ErroGeral.GravaErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Binds the listing returned by ControleVendasGeral. Its field names must match the columns
    ''' made in CriaGrid.
    ''' </summary>
    Public Sub CarregaGridListagem()

        Try

            configuracao = New cls_configuracao
            grdControlComissionamento.DataSource = configuracao.ControleVendasGeral.CarregaGridListagem() 'se fizer bind aplica as classificações
            ' Widths are fitted again now that rows exist.
            grdViewComissionamento.BestFitColumns()
            configuracao = Nothing

        Catch ex As Exception
            Call ErroGeral.GravaErro(ex)
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Checks run in order and only the first failing one is reported. Each failure shows a message
    ''' and exits before anything is saved.
    ''' </summary>
    Public Sub ValidaCamposGravacao()

        Try

            ' Only an empty text is rejected here. With And, both operands are always evaluated.
            If chkCobrarServico.Checked And txtValorServico.Text = "" Then
                MsgBox("Informe o valor da Taxa de Serviço!", vbCritical, "Cydarel")
                txtValorServico.Focus()
                Exit Sub

            ElseIf chkComissaoPorSetor.Checked And btnSalvarComissionamento.Enabled = False Then
                MsgBox("Comissionamento por Setor inválido, verifique!", vbCritical, "Cydarel")
                txtDescricaoSetor.Focus()
                Exit Sub

            ElseIf chkImprimirReciboPagamento.Checked = True _
    And chkReciboMesa.Checked = False _
    And chkReciboCartao.Checked = False _
    And chkReciboBalcao.Checked = False _
    And chkReciboDelivery.Checked = False Then
                ' Payment receipt printing needs at least one module. For example, with receipt
                ' printing on and mesa, cartão, balcão and delivery all unchecked, saving stops
                ' here.
                MessageBox.Show("Necessário selecionar pelo menos 1 módulo para impressão do recibo de baixa!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            End If

            ' The cleaned description is written back into the text box before saving, so the user
            ' sees it even if a later step fails.
            txtDescricaoModulo.Text = UtilitariosDll.RemoveAcentuacao(txtDescricaoModulo.Text, False, True, 99, False, True, False, False, False)

            ' A non-numeric limit, such as "" or "abc", becomes 0, so the later assignment to
            ' LimitePenduraGeral gets a number.
            If Not IsNumeric(txtLimitePendura.Text) Then
                txtLimitePendura.Text = 0
            End If

            ' Failures during saving are shown to the user rather than logged. The outer catch
            ' only logs errors from validation and text clean-up.
            Try

                'Tento Gravar
                Call SalvaComissaoGrid()

                ' IdConfiguracao is not filled yet; ObtemIdConfiguracao runs just before
                ' GravaConfiguracao needs it.
                configuracao = New cls_configuracao


                ' These Geral assignments need configuracaoDll to already exist, as
                ' CarregaConfiguracao ensures. The IsNothing check comes only after them.
                configuracaoDll.Geral.DestacarPedidoAutoAtendimentoProducao = chkDestacarAutoAtendimentoProducao.Checked
                configuracaoDll.Geral.DescricaoModulo = txtDescricaoModulo.Text

                configuracaoDll.Geral.ReciboMesa = chkReciboMesa.Checked
                configuracaoDll.Geral.ReciboCartao = chkReciboCartao.Checked
                configuracaoDll.Geral.ReciboBalcao = chkReciboBalcao.Checked
                configuracaoDll.Geral.ReciboDelivery = chkReciboDelivery.Checked
                configuracaoDll.Geral.PenduraNaoDebito = chkPenduraPadrao.Checked
                configuracaoDll.Geral.LayoutListagemProdutoLancamento = cmbLayoutListaLancamento.Text
                configuracaoDll.Geral.ReciboExibirCodigoBarras = chkReciboExibirCodigoBarras.Checked
                configuracaoDll.Geral.ReciboExibirModulo = chkReciboExibirModulo.Checked
                configuracaoDll.Geral.Imprimir_transferencia_producao = chkTransferennciaImprimirProducao.Checked
                ' The Geral values are written with the store id from the first license client, so
                ' every Geral field must be set before this call.
                configuracaoDll.GravarVendas(LicencaGw.Cliente(0).DadosFiscais.IdLoja)
                ' AgruparImpressaoPedido, RepetirCabecalho, ReciboResumoVenda,
                ' SelecionarTodosItensLancamento and NaoPreencherValorBaixa are loaded from
                ' configuracaoDll but saved here into ControleVendasGeral.
                configuracao.ControleVendasGeral.AgruparImpressaoPedido = chkImpressaoAgrupadaCartao.Checked
                configuracao.ControleVendasGeral.RestringirMesaSemServico = chkRestringirMesaSemServico.Checked
                configuracao.ControleVendasGeral.ServicoEmissaoAcrescimo = chkServicoEmissaoAcrescimo.Checked
                configuracao.ControleVendasGeral.LimitePenduraGeral = txtLimitePendura.Text
                ' An empty change field is stored as 0. For example, "" gives 0, and "5" is passed
                ' as entered.
                configuracao.ControleVendasGeral.ValorAceitavelTroco = IIf(txtValorTroco.Text = "", 0, txtValorTroco.Text)
                configuracao.ControleVendasGeral.CobrarServico = chkCobrarServico.Checked
                ' The service value is passed as typed. The only guard is the empty-text check
                ' applied when chkCobrarServico is checked.
                configuracao.ControleVendasGeral.ValorServico = txtValorServico.Text
                configuracao.ControleVendasGeral.NaoExibirMsgServicoObrigatorio = chkMsgServicoNaoObrigatorio.Checked
                configuracao.ControleVendasGeral.SempreExibirServicoRecebimento = chkSempreExibirServicoRecebimento.Checked
                configuracao.ControleVendasGeral.ImprimirLinhaServicoManual = chkImprimiServicoManual.Checked
                configuracao.ControleVendasGeral.ComissionamentoPorSetor = chkComissaoPorSetor.Checked
                configuracao.ControleVendasGeral.TrabalharComImpressoraProducao = chkTrabalharComImpProducao.Checked
                configuracao.ControleVendasGeral.ImprimirReciboPagamento = chkImprimirReciboPagamento.Checked
                configuracao.ControleVendasGeral.ImprimirCupomPedidoInvertido = chkImprimirCupomInvertido.Checked
                configuracao.ControleVendasGeral.ImprimirCancelamentoProducao = chkImprimirCancelamentoProducao.Checked
                configuracao.ControleVendasGeral.ImprimirComprovanteCancelamento = chkImpCompCancelamentos.Checked
                configuracao.ControleVendasGeral.NaoImprimirProdutosPrecoZero = chkNaoImpProdPrecoZero.Checked
                configuracao.ControleVendasGeral.NaoImprimirObsExpedicao = chkNaoImprimirObsExpedicao.Checked
                configuracao.ControleVendasGeral.NaoPedirSenhaDesconto = chkNaoPedirSenhaDesconto.Checked
                configuracao.ControleVendasGeral.NaoImprimirRepique = chkNaoImprimirRepique.Checked
                configuracao.ControleVendasGeral.AumentarFonteObs = chkAumentarFonteObs.Checked
                configuracao.ControleVendasGeral.AceitarPenduraSaldoNegativo = chkAceitarRecebPenduraSaldoNegativo.Checked
                configuracao.ControleVendasGeral.NaoEmitirLeituraXAbertura = chknaoImpLeituraXnaAbertCaixa.Checked
                configuracao.ControleVendasGeral.PermitirDivisaoCupomFiscal = chkPermitirDivisaoCupomFiscal.Checked
                configuracao.ControleVendasGeral.EmitirCupomFiscalSemDocumento = chkEmitirCupomFiscalSemEmitrDocumento.Checked
                configuracao.ControleVendasGeral.NaoFecharCaixaMovimentoAberto = chkNaoFecharCaixaMovimentoAberto.Checked
                configuracao.ControleVendasGeral.RealizaBaixaModuloOrcamento = chkRealizarBaixaModuloOrcamento.Checked
                configuracao.ControleVendasGeral.ImprimirComprovanteTransferencia = chkImprimirComprovanteTransferencia.Checked
                configuracao.ControleVendasGeral.RepetirCabecalho = chkRepetirCabecalho.Checked
                configuracao.ControleVendasGeral.ReciboResumoVenda = chkReciboResumoVenda.Checked
                configuracao.ControleVendasGeral.SelecionarTodosItensLancamento = chkSelecionarTodosItensLancamento.Checked
                configuracao.ControleVendasGeral.FocarTelaVendas = chkFocarTelaVenda.Checked

                ' This fills IdConfiguracao, which GravaConfiguracao uses as its key.
                configuracao.ObtemIdConfiguracao()

                ' Here ObterConfiguracao runs only when the object is created, so an existing
                ' configuracaoDll keeps the values set above.
                If IsNothing(configuracaoDll) Then
                    configuracaoDll = New MireVel.Configuracao.Funcoes
                    configuracaoDll.ObterConfiguracao(0)
                End If

                configuracaoDll.Caixa.IgnorarProdutosEspeciais = chkIgnorarEspeciais.Checked
                configuracaoDll.Caixa.FocarBalcao = chkFocoBalcao.Checked
                configuracaoDll.Caixa.FocarDelivery = chkFocoDelivery.Checked
                configuracaoDll.Caixa.FocarMesaCartao = chkFocoMesaCartao.Checked
                ' The Caixa values are written with the store id and cash-register number of the
                ' first license client, after all four Caixa fields are set.
                configuracaoDll.SetControleVendas(LicencaGw.Cliente(0).DadosFiscais.IdLoja, LicencaGw.Cliente(0).DadosFiscais.NumeroCaixa)

                ' This is set before GravaConfiguracao, so it is included in the write below.
                configuracao.ControleVendasGeral.NaoPreencherValorBaixa = chkNaoPreencherValorNoEnter.Checked

                ' Persists every ControleVendasGeral value under the id obtained above.
                configuracao.ControleVendasGeral.GravaConfiguracao(configuracao.IdConfiguracao)

                configuracao = Nothing

                ' Shown only after the commission grid and all three writes have returned.
                MsgBox("Configuração Geral Salva com Sucesso!", vbInformation, "Cydarel")

            Catch ex As Exception
                ' Writes that finished before the failure, such as SalvaComissaoGrid or
                ' GravarVendas, are not undone here.
                MsgBox(ex.Message, vbCritical, "Cydarel")
                Exit Sub
            End Try

        Catch ex As Exception
            Call ErroGeral.GravaErro(ex)
        End Try

    End Sub

End Class
