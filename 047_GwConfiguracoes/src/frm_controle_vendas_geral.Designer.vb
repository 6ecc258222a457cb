Partial Class frm_controle_vendas_geral
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÂO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_controle_vendas_geral))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.chkServicoEmissaoAcrescimo = New DevExpress.XtraEditors.CheckEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExcluir = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.chkSempreExibirServicoRecebimento = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMsgServicoNaoObrigatorio = New DevExpress.XtraEditors.CheckEdit()
        Me.grdControlComissionamento = New DevExpress.XtraGrid.GridControl()
        Me.grdViewComissionamento = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkImprimiServicoManual = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.chkCobrarServico = New DevExpress.XtraEditors.CheckEdit()
        Me.chkComissaoPorSetor = New DevExpress.XtraEditors.CheckEdit()
        Me.btnAdicionaComissao = New DevExpress.XtraEditors.SimpleButton()
        Me.chkSetorBelnonex = New DevExpress.XtraEditors.CheckEdit()
        Me.txtValorComissao = New DevExpress.XtraEditors.TextEdit()
        Me.txtValorServico = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescricaoSetor = New DevExpress.XtraEditors.TextEdit()
        Me.txtValorTroco = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSalvarComissionamento = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbLayoutListaLancamento = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkPenduraPadrao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSelecionarTodosItensLancamento = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNaoPreencherValorNoEnter = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFocoDelivery = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFocoMesaCartao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFocoBalcao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkRestringirMesaSemServico = New DevExpress.XtraEditors.CheckEdit()
        Me.txtLimitePendura = New DevExpress.XtraEditors.TextEdit()
        Me.chkRealizarBaixaModuloOrcamento = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNaoFecharCaixaMovimentoAberto = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPermitirDivisaoCupomFiscal = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNaoPedirSenhaDesconto = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAceitarRecebPenduraSaldoNegativo = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFocarTelaVenda = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTransferennciaImprimirProducao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDestacarAutoAtendimentoProducao = New DevExpress.XtraEditors.CheckEdit()
        Me.txtDescricaoModulo = New DevExpress.XtraEditors.TextEdit()
        Me.chkReciboExibirCodigoBarras = New DevExpress.XtraEditors.CheckEdit()
        Me.chkReciboExibirModulo = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIgnorarEspeciais = New DevExpress.XtraEditors.CheckEdit()
        Me.chkReciboDelivery = New DevExpress.XtraEditors.CheckEdit()
        Me.chkReciboBalcao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkReciboCartao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkReciboMesa = New DevExpress.XtraEditors.CheckEdit()
        Me.chkImpressaoAgrupadaCartao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkReciboResumoVenda = New DevExpress.XtraEditors.CheckEdit()
        Me.chkRepetirCabecalho = New DevExpress.XtraEditors.CheckEdit()
        Me.chkImprimirComprovanteTransferencia = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNaoImprimirObsExpedicao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkEmitirCupomFiscalSemEmitrDocumento = New DevExpress.XtraEditors.CheckEdit()
        Me.chknaoImpLeituraXnaAbertCaixa = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNaoImprimirRepique = New DevExpress.XtraEditors.CheckEdit()
        Me.chkImprimirCancelamentoProducao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAumentarFonteObs = New DevExpress.XtraEditors.CheckEdit()
        Me.chkImpCompCancelamentos = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNaoImpProdPrecoZero = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTrabalharComImpProducao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkImprimirReciboPagamento = New DevExpress.XtraEditors.CheckEdit()
        Me.chkImprimirCupomInvertido = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciServicoEmissaoAcrescimo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.abaComissionamento = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem17 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem20 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciNaoPreencherBaixaNoEnter = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFocoBalcao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFocoMesaCartao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFocoDelivery = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPermitirMesaSemServico = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLimitePendura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkSelecionarTodosItensLancamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPenduraPadrao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLayoutListaLancamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem44 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciRepetirCabecalho = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciImpressaoAgrupadaCartao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkImprimirComprovanteTransferencia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciResumoVendaTicket = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem40 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem41 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem42 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem43 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciIgnoraEspeciais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDescricaoModulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDestacarAutoAtendimento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTransferennciaImprimirProducao = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.chkServicoEmissaoAcrescimo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSempreExibirServicoRecebimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMsgServicoNaoObrigatorio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlComissionamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewComissionamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImprimiServicoManual.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCobrarServico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkComissaoPorSetor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSetorBelnonex.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorComissao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorServico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoSetor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorTroco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLayoutListaLancamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPenduraPadrao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSelecionarTodosItensLancamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNaoPreencherValorNoEnter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFocoDelivery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFocoMesaCartao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFocoBalcao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRestringirMesaSemServico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLimitePendura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRealizarBaixaModuloOrcamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNaoFecharCaixaMovimentoAberto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPermitirDivisaoCupomFiscal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNaoPedirSenhaDesconto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAceitarRecebPenduraSaldoNegativo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFocarTelaVenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTransferennciaImprimirProducao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDestacarAutoAtendimentoProducao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoModulo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReciboExibirCodigoBarras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReciboExibirModulo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIgnorarEspeciais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReciboDelivery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReciboBalcao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReciboCartao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReciboMesa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImpressaoAgrupadaCartao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReciboResumoVenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRepetirCabecalho.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImprimirComprovanteTransferencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNaoImprimirObsExpedicao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEmitirCupomFiscalSemEmitrDocumento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chknaoImpLeituraXnaAbertCaixa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNaoImprimirRepique.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImprimirCancelamentoProducao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAumentarFonteObs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImpCompCancelamentos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNaoImpProdPrecoZero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTrabalharComImpProducao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImprimirReciboPagamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImprimirCupomInvertido.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciServicoEmissaoAcrescimo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaComissionamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNaoPreencherBaixaNoEnter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFocoBalcao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFocoMesaCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFocoDelivery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPermitirMesaSemServico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLimitePendura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkSelecionarTodosItensLancamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPenduraPadrao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLayoutListaLancamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRepetirCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciImpressaoAgrupadaCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkImprimirComprovanteTransferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciResumoVendaTicket, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciIgnoraEspeciais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDescricaoModulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDestacarAutoAtendimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTransferennciaImprimirProducao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.chkServicoEmissaoAcrescimo)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Controls.Add(Me.btnExcluir)
        Me.LayoutControl1.Controls.Add(Me.LabelControl3)
        Me.LayoutControl1.Controls.Add(Me.chkSempreExibirServicoRecebimento)
        Me.LayoutControl1.Controls.Add(Me.chkMsgServicoNaoObrigatorio)
        Me.LayoutControl1.Controls.Add(Me.grdControlComissionamento)
        Me.LayoutControl1.Controls.Add(Me.chkImprimiServicoManual)
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.LabelControl2)
        Me.LayoutControl1.Controls.Add(Me.btnSalvar)
        Me.LayoutControl1.Controls.Add(Me.chkCobrarServico)
        Me.LayoutControl1.Controls.Add(Me.chkComissaoPorSetor)
        Me.LayoutControl1.Controls.Add(Me.btnAdicionaComissao)
        Me.LayoutControl1.Controls.Add(Me.chkSetorBelnonex)
        Me.LayoutControl1.Controls.Add(Me.txtValorComissao)
        Me.LayoutControl1.Controls.Add(Me.txtValorServico)
        Me.LayoutControl1.Controls.Add(Me.txtDescricaoSetor)
        Me.LayoutControl1.Controls.Add(Me.txtValorTroco)
        Me.LayoutControl1.Controls.Add(Me.LabelControl4)
        Me.LayoutControl1.Controls.Add(Me.LabelControl6)
        Me.LayoutControl1.Controls.Add(Me.btnSalvarComissionamento)
        Me.LayoutControl1.Controls.Add(Me.cmbLayoutListaLancamento)
        Me.LayoutControl1.Controls.Add(Me.chkPenduraPadrao)
        Me.LayoutControl1.Controls.Add(Me.chkSelecionarTodosItensLancamento)
        Me.LayoutControl1.Controls.Add(Me.chkNaoPreencherValorNoEnter)
        Me.LayoutControl1.Controls.Add(Me.chkFocoDelivery)
        Me.LayoutControl1.Controls.Add(Me.chkFocoMesaCartao)
        Me.LayoutControl1.Controls.Add(Me.chkFocoBalcao)
        Me.LayoutControl1.Controls.Add(Me.chkRestringirMesaSemServico)
        Me.LayoutControl1.Controls.Add(Me.txtLimitePendura)
        Me.LayoutControl1.Controls.Add(Me.chkRealizarBaixaModuloOrcamento)
        Me.LayoutControl1.Controls.Add(Me.chkNaoFecharCaixaMovimentoAberto)
        Me.LayoutControl1.Controls.Add(Me.chkPermitirDivisaoCupomFiscal)
        Me.LayoutControl1.Controls.Add(Me.chkNaoPedirSenhaDesconto)
        Me.LayoutControl1.Controls.Add(Me.chkAceitarRecebPenduraSaldoNegativo)
        Me.LayoutControl1.Controls.Add(Me.chkFocarTelaVenda)
        Me.LayoutControl1.Controls.Add(Me.chkTransferennciaImprimirProducao)
        Me.LayoutControl1.Controls.Add(Me.chkDestacarAutoAtendimentoProducao)
        Me.LayoutControl1.Controls.Add(Me.txtDescricaoModulo)
        Me.LayoutControl1.Controls.Add(Me.chkReciboExibirCodigoBarras)
        Me.LayoutControl1.Controls.Add(Me.chkReciboExibirModulo)
        Me.LayoutControl1.Controls.Add(Me.chkIgnorarEspeciais)
        Me.LayoutControl1.Controls.Add(Me.chkReciboDelivery)
        Me.LayoutControl1.Controls.Add(Me.chkReciboBalcao)
        Me.LayoutControl1.Controls.Add(Me.chkReciboCartao)
        Me.LayoutControl1.Controls.Add(Me.chkReciboMesa)
        Me.LayoutControl1.Controls.Add(Me.chkImpressaoAgrupadaCartao)
        Me.LayoutControl1.Controls.Add(Me.chkReciboResumoVenda)
        Me.LayoutControl1.Controls.Add(Me.chkRepetirCabecalho)
        Me.LayoutControl1.Controls.Add(Me.chkImprimirComprovanteTransferencia)
        Me.LayoutControl1.Controls.Add(Me.chkNaoImprimirObsExpedicao)
        Me.LayoutControl1.Controls.Add(Me.chkEmitirCupomFiscalSemEmitrDocumento)
        Me.LayoutControl1.Controls.Add(Me.chknaoImpLeituraXnaAbertCaixa)
        Me.LayoutControl1.Controls.Add(Me.chkNaoImprimirRepique)
        Me.LayoutControl1.Controls.Add(Me.chkImprimirCancelamentoProducao)
        Me.LayoutControl1.Controls.Add(Me.chkAumentarFonteObs)
        Me.LayoutControl1.Controls.Add(Me.chkImpCompCancelamentos)
        Me.LayoutControl1.Controls.Add(Me.chkNaoImpProdPrecoZero)
        Me.LayoutControl1.Controls.Add(Me.chkTrabalharComImpProducao)
        Me.LayoutControl1.Controls.Add(Me.chkImprimirReciboPagamento)
        Me.LayoutControl1.Controls.Add(Me.chkImprimirCupomInvertido)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1071, 408, 650, 400))
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Padding = New System.Windows.Forms.Padding(40)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1024, 700)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'chkServicoEmissaoAcrescimo
        '
        Me.chkServicoEmissaoAcrescimo.Location = New System.Drawing.Point(54, 209)
        Me.chkServicoEmissaoAcrescimo.Name = "chkServicoEmissaoAcrescimo"
        Me.chkServicoEmissaoAcrescimo.Properties.Caption = "Emitir Serviço no Cupom Fiscal como Acréscimo"
        Me.chkServicoEmissaoAcrescimo.Size = New System.Drawing.Size(450, 19)
        Me.chkServicoEmissaoAcrescimo.TabIndex = 229
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton1.Enabled = False
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(42, 25)
        Me.SimpleButton1.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton1.MaximumSize = New System.Drawing.Size(40, 40)
        Me.SimpleButton1.MinimumSize = New System.Drawing.Size(40, 40)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SimpleButton1.Size = New System.Drawing.Size(40, 40)
        Me.SimpleButton1.TabIndex = 226
        '
        'btnExcluir
        '
        Me.btnExcluir.ImageOptions.Image = CType(resources.GetObject("btnExcluir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExcluir.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnExcluir.Location = New System.Drawing.Point(204, 676)
        Me.btnExcluir.LookAndFeel.SkinName = "McSkin"
        Me.btnExcluir.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnExcluir.MaximumSize = New System.Drawing.Size(150, 40)
        Me.btnExcluir.MinimumSize = New System.Drawing.Size(150, 40)
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.Size = New System.Drawing.Size(150, 40)
        Me.btnExcluir.TabIndex = 225
        Me.btnExcluir.Text = "Excluir"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(296, 117)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(220, 20)
        Me.LabelControl3.TabIndex = 224
        Me.LabelControl3.Text = "0 não Controla"
        '
        'chkSempreExibirServicoRecebimento
        '
        Me.chkSempreExibirServicoRecebimento.EnterMoveNextControl = True
        Me.chkSempreExibirServicoRecebimento.Location = New System.Drawing.Point(54, 266)
        Me.chkSempreExibirServicoRecebimento.Name = "chkSempreExibirServicoRecebimento"
        Me.chkSempreExibirServicoRecebimento.Properties.Caption = "Sempre Exibir Serviço no Recebimento"
        Me.chkSempreExibirServicoRecebimento.Size = New System.Drawing.Size(450, 19)
        Me.chkSempreExibirServicoRecebimento.TabIndex = 4
        '
        'chkMsgServicoNaoObrigatorio
        '
        Me.chkMsgServicoNaoObrigatorio.EnterMoveNextControl = True
        Me.chkMsgServicoNaoObrigatorio.Location = New System.Drawing.Point(54, 243)
        Me.chkMsgServicoNaoObrigatorio.Name = "chkMsgServicoNaoObrigatorio"
        Me.chkMsgServicoNaoObrigatorio.Properties.Caption = "Não Exibir Mensagem na Pré-Conta: 'Serviço não Obrigatório'"
        Me.chkMsgServicoNaoObrigatorio.Size = New System.Drawing.Size(450, 19)
        Me.chkMsgServicoNaoObrigatorio.TabIndex = 3
        '
        'grdControlComissionamento
        '
        Me.grdControlComissionamento.Location = New System.Drawing.Point(54, 462)
        Me.grdControlComissionamento.MainView = Me.grdViewComissionamento
        Me.grdControlComissionamento.MaximumSize = New System.Drawing.Size(0, 300)
        Me.grdControlComissionamento.MinimumSize = New System.Drawing.Size(0, 150)
        Me.grdControlComissionamento.Name = "grdControlComissionamento"
        Me.grdControlComissionamento.Size = New System.Drawing.Size(450, 198)
        Me.grdControlComissionamento.TabIndex = 206
        Me.grdControlComissionamento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewComissionamento})
        '
        'grdViewComissionamento
        '
        Me.grdViewComissionamento.GridControl = Me.grdControlComissionamento
        Me.grdViewComissionamento.Name = "grdViewComissionamento"
        '
        'chkImprimiServicoManual
        '
        Me.chkImprimiServicoManual.EnterMoveNextControl = True
        Me.chkImprimiServicoManual.Location = New System.Drawing.Point(54, 289)
        Me.chkImprimiServicoManual.Name = "chkImprimiServicoManual"
        Me.chkImprimiServicoManual.Properties.Caption = "Imprimir Linha Serviço Manual (Somente se o Serviço estiver desabilitado)"
        Me.chkImprimiServicoManual.Size = New System.Drawing.Size(450, 19)
        Me.chkImprimiServicoManual.TabIndex = 5
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(86, 30)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(213, 28)
        Me.LabelControl1.TabIndex = 25
        Me.LabelControl1.Text = "Controle de Vendas |"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(303, 30)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(52, 28)
        Me.LabelControl2.TabIndex = 26
        Me.LabelControl2.Text = "Geral"
        '
        'btnSalvar
        '
        Me.btnSalvar.ImageOptions.Image = CType(resources.GetObject("btnSalvar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSalvar.Location = New System.Drawing.Point(815, 22)
        Me.btnSalvar.LookAndFeel.SkinName = "McSkin"
        Me.btnSalvar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSalvar.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnSalvar.MinimumSize = New System.Drawing.Size(150, 40)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnSalvar.Size = New System.Drawing.Size(150, 40)
        Me.btnSalvar.TabIndex = 27
        Me.btnSalvar.Text = "Salvar"
        '
        'chkCobrarServico
        '
        Me.chkCobrarServico.EnterMoveNextControl = True
        Me.chkCobrarServico.Location = New System.Drawing.Point(54, 185)
        Me.chkCobrarServico.Name = "chkCobrarServico"
        Me.chkCobrarServico.Properties.Caption = "Cobrar Serviço"
        Me.chkCobrarServico.Size = New System.Drawing.Size(96, 19)
        Me.chkCobrarServico.TabIndex = 1
        '
        'chkComissaoPorSetor
        '
        Me.chkComissaoPorSetor.EnterMoveNextControl = True
        Me.chkComissaoPorSetor.Location = New System.Drawing.Point(42, 354)
        Me.chkComissaoPorSetor.Name = "chkComissaoPorSetor"
        Me.chkComissaoPorSetor.Properties.Caption = "Comissionamento por Setor"
        Me.chkComissaoPorSetor.Size = New System.Drawing.Size(474, 19)
        Me.chkComissaoPorSetor.TabIndex = 6
        '
        'btnAdicionaComissao
        '
        Me.btnAdicionaComissao.ImageOptions.Image = CType(resources.GetObject("btnAdicionaComissao.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAdicionaComissao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnAdicionaComissao.Location = New System.Drawing.Point(366, 676)
        Me.btnAdicionaComissao.LookAndFeel.SkinName = "McSkin"
        Me.btnAdicionaComissao.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnAdicionaComissao.MaximumSize = New System.Drawing.Size(150, 40)
        Me.btnAdicionaComissao.MinimumSize = New System.Drawing.Size(150, 40)
        Me.btnAdicionaComissao.Name = "btnAdicionaComissao"
        Me.btnAdicionaComissao.Size = New System.Drawing.Size(150, 40)
        Me.btnAdicionaComissao.TabIndex = 202
        Me.btnAdicionaComissao.Text = "Adicionar"
        '
        'chkSetorBelnonex
        '
        Me.chkSetorBelnonex.EnterMoveNextControl = True
        Me.chkSetorBelnonex.Location = New System.Drawing.Point(303, 428)
        Me.chkSetorBelnonex.Name = "chkSetorBelnonex"
        Me.chkSetorBelnonex.Properties.Caption = "Setor Garçom"
        Me.chkSetorBelnonex.Size = New System.Drawing.Size(96, 19)
        Me.chkSetorBelnonex.TabIndex = 8
        '
        'txtValorComissao
        '
        Me.txtValorComissao.Location = New System.Drawing.Point(403, 426)
        Me.txtValorComissao.MaximumSize = New System.Drawing.Size(100, 0)
        Me.txtValorComissao.MinimumSize = New System.Drawing.Size(100, 0)
        Me.txtValorComissao.Name = "txtValorComissao"
        Me.txtValorComissao.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorComissao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorComissao.Properties.MaxLength = 3
        Me.txtValorComissao.Size = New System.Drawing.Size(100, 20)
        Me.txtValorComissao.TabIndex = 9
        '
        'txtValorServico
        '
        Me.txtValorServico.EnterMoveNextControl = True
        Me.txtValorServico.Location = New System.Drawing.Point(154, 185)
        Me.txtValorServico.MaximumSize = New System.Drawing.Size(100, 0)
        Me.txtValorServico.MinimumSize = New System.Drawing.Size(100, 0)
        Me.txtValorServico.Name = "txtValorServico"
        Me.txtValorServico.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.txtValorServico.Properties.Appearance.Options.UseBorderColor = True
        Me.txtValorServico.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorServico.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorServico.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValorServico.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtValorServico.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValorServico.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtValorServico.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtValorServico.Properties.MaxLength = 5
        Me.txtValorServico.Size = New System.Drawing.Size(100, 20)
        Me.txtValorServico.TabIndex = 2
        '
        'txtDescricaoSetor
        '
        Me.txtDescricaoSetor.EnterMoveNextControl = True
        Me.txtDescricaoSetor.Location = New System.Drawing.Point(54, 428)
        Me.txtDescricaoSetor.MinimumSize = New System.Drawing.Size(150, 0)
        Me.txtDescricaoSetor.Name = "txtDescricaoSetor"
        Me.txtDescricaoSetor.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.txtDescricaoSetor.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDescricaoSetor.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricaoSetor.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtDescricaoSetor.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoSetor.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDescricaoSetor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtDescricaoSetor.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDescricaoSetor.Size = New System.Drawing.Size(245, 20)
        Me.txtDescricaoSetor.TabIndex = 7
        '
        'txtValorTroco
        '
        Me.txtValorTroco.EnterMoveNextControl = True
        Me.txtValorTroco.Location = New System.Drawing.Point(192, 117)
        Me.txtValorTroco.MaximumSize = New System.Drawing.Size(100, 0)
        Me.txtValorTroco.MinimumSize = New System.Drawing.Size(100, 0)
        Me.txtValorTroco.Name = "txtValorTroco"
        Me.txtValorTroco.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.txtValorTroco.Properties.Appearance.Options.UseBorderColor = True
        Me.txtValorTroco.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorTroco.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorTroco.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValorTroco.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtValorTroco.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValorTroco.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtValorTroco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtValorTroco.Properties.MaxLength = 7
        Me.txtValorTroco.Size = New System.Drawing.Size(100, 20)
        ToolTipTitleItem1.Text = "Controle de Troco"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Use este controle para evitar digitação de valores de repiques exorbitantes no R" & _
    "ecebimento da Conta. "
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Cydarel"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.txtValorTroco.SuperTip = SuperToolTip1
        Me.txtValorTroco.TabIndex = 0
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(264, 188)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(106, 17)
        Me.LabelControl4.TabIndex = 224
        Me.LabelControl4.Text = "Valor do Serviço (%)"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(42, 90)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(474, 13)
        Me.LabelControl6.TabIndex = 224
        Me.LabelControl6.Text = "Valor Máximo para Troco/Repique no Recebimento"
        '
        'btnSalvarComissionamento
        '
        Me.btnSalvarComissionamento.Enabled = False
        Me.btnSalvarComissionamento.ImageOptions.Image = CType(resources.GetObject("btnSalvarComissionamento.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSalvarComissionamento.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSalvarComissionamento.Location = New System.Drawing.Point(42, 676)
        Me.btnSalvarComissionamento.LookAndFeel.SkinName = "McSkin"
        Me.btnSalvarComissionamento.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSalvarComissionamento.MaximumSize = New System.Drawing.Size(150, 40)
        Me.btnSalvarComissionamento.MinimumSize = New System.Drawing.Size(150, 40)
        Me.btnSalvarComissionamento.Name = "btnSalvarComissionamento"
        Me.btnSalvarComissionamento.Size = New System.Drawing.Size(150, 40)
        Me.btnSalvarComissionamento.TabIndex = 202
        Me.btnSalvarComissionamento.Text = "Salvar"
        '
        'cmbLayoutListaLancamento
        '
        Me.cmbLayoutListaLancamento.Location = New System.Drawing.Point(680, 504)
        Me.cmbLayoutListaLancamento.Name = "cmbLayoutListaLancamento"
        Me.cmbLayoutListaLancamento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbLayoutListaLancamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbLayoutListaLancamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLayoutListaLancamento.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbLayoutListaLancamento.Size = New System.Drawing.Size(150, 20)
        Me.cmbLayoutListaLancamento.TabIndex = 246
        Me.cmbLayoutListaLancamento.ToolTip = "Selecione um Layout para a lista de produtos nas telas" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de Delivery e Balcão/Mes/Cartão Teclado."
        '
        'chkPenduraPadrao
        '
        Me.chkPenduraPadrao.Location = New System.Drawing.Point(532, 389)
        Me.chkPenduraPadrao.Name = "chkPenduraPadrao"
        Me.chkPenduraPadrao.Properties.Caption = "Padrão somente com crédito na Pendura (Novo Cadastro)"
        Me.chkPenduraPadrao.Size = New System.Drawing.Size(421, 19)
        Me.chkPenduraPadrao.TabIndex = 244
        '
        'chkSelecionarTodosItensLancamento
        '
        Me.chkSelecionarTodosItensLancamento.Location = New System.Drawing.Point(532, 481)
        Me.chkSelecionarTodosItensLancamento.Name = "chkSelecionarTodosItensLancamento"
        Me.chkSelecionarTodosItensLancamento.Properties.Caption = "Permitir Selecionar Todos os Itens no Lançamento"
        Me.chkSelecionarTodosItensLancamento.Size = New System.Drawing.Size(421, 19)
        Me.chkSelecionarTodosItensLancamento.TabIndex = 238
        '
        'chkNaoPreencherValorNoEnter
        '
        Me.chkNaoPreencherValorNoEnter.Location = New System.Drawing.Point(532, 161)
        Me.chkNaoPreencherValorNoEnter.Name = "chkNaoPreencherValorNoEnter"
        Me.chkNaoPreencherValorNoEnter.Properties.Caption = "Não Preencher Valor no Enter (Baixa)"
        Me.chkNaoPreencherValorNoEnter.Size = New System.Drawing.Size(421, 19)
        Me.chkNaoPreencherValorNoEnter.TabIndex = 236
        '
        'chkFocoDelivery
        '
        Me.chkFocoDelivery.Location = New System.Drawing.Point(532, 232)
        Me.chkFocoDelivery.Name = "chkFocoDelivery"
        Me.chkFocoDelivery.Properties.Caption = "Focar Observação Delivery"
        Me.chkFocoDelivery.Size = New System.Drawing.Size(421, 19)
        Me.chkFocoDelivery.TabIndex = 233
        '
        'chkFocoMesaCartao
        '
        Me.chkFocoMesaCartao.Location = New System.Drawing.Point(532, 208)
        Me.chkFocoMesaCartao.Name = "chkFocoMesaCartao"
        Me.chkFocoMesaCartao.Properties.Caption = "Focar Observação Mesa/Cartão"
        Me.chkFocoMesaCartao.Size = New System.Drawing.Size(421, 19)
        Me.chkFocoMesaCartao.TabIndex = 232
        '
        'chkFocoBalcao
        '
        Me.chkFocoBalcao.Location = New System.Drawing.Point(532, 184)
        Me.chkFocoBalcao.Name = "chkFocoBalcao"
        Me.chkFocoBalcao.Properties.Caption = "Focar Observação Balcão"
        Me.chkFocoBalcao.Size = New System.Drawing.Size(421, 19)
        Me.chkFocoBalcao.TabIndex = 231
        '
        'chkRestringirMesaSemServico
        '
        Me.chkRestringirMesaSemServico.Location = New System.Drawing.Point(532, 279)
        Me.chkRestringirMesaSemServico.Name = "chkRestringirMesaSemServico"
        Me.chkRestringirMesaSemServico.Properties.Caption = "Permitir Restringir Mesa Sem Serviço"
        Me.chkRestringirMesaSemServico.Size = New System.Drawing.Size(421, 19)
        Me.chkRestringirMesaSemServico.TabIndex = 230
        '
        'txtLimitePendura
        '
        Me.txtLimitePendura.Location = New System.Drawing.Point(532, 365)
        Me.txtLimitePendura.Name = "txtLimitePendura"
        Me.txtLimitePendura.Properties.Appearance.Options.UseTextOptions = True
        Me.txtLimitePendura.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtLimitePendura.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLimitePendura.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtLimitePendura.Size = New System.Drawing.Size(150, 20)
        Me.txtLimitePendura.TabIndex = 228
        '
        'chkRealizarBaixaModuloOrcamento
        '
        Me.chkRealizarBaixaModuloOrcamento.Location = New System.Drawing.Point(532, 458)
        Me.chkRealizarBaixaModuloOrcamento.Name = "chkRealizarBaixaModuloOrcamento"
        Me.chkRealizarBaixaModuloOrcamento.Properties.Caption = "Realizar Baixa de Estoque -  Módulo Orçamento"
        Me.chkRealizarBaixaModuloOrcamento.Size = New System.Drawing.Size(421, 19)
        Me.chkRealizarBaixaModuloOrcamento.TabIndex = 26
        '
        'chkNaoFecharCaixaMovimentoAberto
        '
        Me.chkNaoFecharCaixaMovimentoAberto.EnterMoveNextControl = True
        Me.chkNaoFecharCaixaMovimentoAberto.Location = New System.Drawing.Point(532, 435)
        Me.chkNaoFecharCaixaMovimentoAberto.MaximumSize = New System.Drawing.Size(300, 0)
        Me.chkNaoFecharCaixaMovimentoAberto.Name = "chkNaoFecharCaixaMovimentoAberto"
        Me.chkNaoFecharCaixaMovimentoAberto.Properties.Caption = "Não Permitir Fechar o Caixa com Movimento em Aberto"
        Me.chkNaoFecharCaixaMovimentoAberto.Size = New System.Drawing.Size(300, 19)
        Me.chkNaoFecharCaixaMovimentoAberto.TabIndex = 25
        '
        'chkPermitirDivisaoCupomFiscal
        '
        Me.chkPermitirDivisaoCupomFiscal.EnterMoveNextControl = True
        Me.chkPermitirDivisaoCupomFiscal.Location = New System.Drawing.Point(532, 412)
        Me.chkPermitirDivisaoCupomFiscal.MaximumSize = New System.Drawing.Size(300, 0)
        Me.chkPermitirDivisaoCupomFiscal.Name = "chkPermitirDivisaoCupomFiscal"
        Me.chkPermitirDivisaoCupomFiscal.Properties.Caption = "Permitir Divisão de Cupom Fiscal (ECF/SAT)"
        Me.chkPermitirDivisaoCupomFiscal.Size = New System.Drawing.Size(296, 19)
        Me.chkPermitirDivisaoCupomFiscal.TabIndex = 23
        '
        'chkNaoPedirSenhaDesconto
        '
        Me.chkNaoPedirSenhaDesconto.EnterMoveNextControl = True
        Me.chkNaoPedirSenhaDesconto.Location = New System.Drawing.Point(532, 303)
        Me.chkNaoPedirSenhaDesconto.MaximumSize = New System.Drawing.Size(300, 0)
        Me.chkNaoPedirSenhaDesconto.Name = "chkNaoPedirSenhaDesconto"
        Me.chkNaoPedirSenhaDesconto.Properties.Caption = "Não Pedir Senha para dar Desconto"
        Me.chkNaoPedirSenhaDesconto.Size = New System.Drawing.Size(296, 19)
        Me.chkNaoPedirSenhaDesconto.TabIndex = 18
        '
        'chkAceitarRecebPenduraSaldoNegativo
        '
        Me.chkAceitarRecebPenduraSaldoNegativo.EnterMoveNextControl = True
        Me.chkAceitarRecebPenduraSaldoNegativo.Location = New System.Drawing.Point(532, 326)
        Me.chkAceitarRecebPenduraSaldoNegativo.MaximumSize = New System.Drawing.Size(300, 0)
        Me.chkAceitarRecebPenduraSaldoNegativo.Name = "chkAceitarRecebPenduraSaldoNegativo"
        Me.chkAceitarRecebPenduraSaldoNegativo.Properties.Caption = "Aceitar Recebimento de Pendura com Saldo Negativo"
        Me.chkAceitarRecebPenduraSaldoNegativo.Size = New System.Drawing.Size(296, 19)
        Me.chkAceitarRecebPenduraSaldoNegativo.TabIndex = 21
        '
        'chkFocarTelaVenda
        '
        Me.chkFocarTelaVenda.Location = New System.Drawing.Point(532, 256)
        Me.chkFocarTelaVenda.Name = "chkFocarTelaVenda"
        Me.chkFocarTelaVenda.Properties.Caption = "Focar Tela Vendas (Mesa/Cartão)"
        Me.chkFocarTelaVenda.Size = New System.Drawing.Size(421, 19)
        Me.chkFocarTelaVenda.TabIndex = 252
        '
        'chkTransferennciaImprimirProducao
        '
        Me.chkTransferennciaImprimirProducao.Location = New System.Drawing.Point(532, 480)
        Me.chkTransferennciaImprimirProducao.Name = "chkTransferennciaImprimirProducao"
        Me.chkTransferennciaImprimirProducao.Properties.Caption = "Imprimir Resumo da Transferecncia na  Produção"
        Me.chkTransferennciaImprimirProducao.Size = New System.Drawing.Size(421, 19)
        Me.chkTransferennciaImprimirProducao.TabIndex = 251
        '
        'chkDestacarAutoAtendimentoProducao
        '
        Me.chkDestacarAutoAtendimentoProducao.Location = New System.Drawing.Point(532, 161)
        Me.chkDestacarAutoAtendimentoProducao.Name = "chkDestacarAutoAtendimentoProducao"
        Me.chkDestacarAutoAtendimentoProducao.Properties.Caption = "Destacar Pedido Auto Atendimento Produção"
        Me.chkDestacarAutoAtendimentoProducao.Size = New System.Drawing.Size(421, 19)
        Me.chkDestacarAutoAtendimentoProducao.TabIndex = 250
        '
        'txtDescricaoModulo
        '
        Me.txtDescricaoModulo.Location = New System.Drawing.Point(680, 684)
        Me.txtDescricaoModulo.Name = "txtDescricaoModulo"
        Me.txtDescricaoModulo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricaoModulo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoModulo.Size = New System.Drawing.Size(273, 20)
        ToolTipTitleItem3.Text = "Módulo"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Texto que devera ser impresso nas comandas de pedido"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Cydarel"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.txtDescricaoModulo.SuperTip = SuperToolTip2
        Me.txtDescricaoModulo.TabIndex = 249
        '
        'chkReciboExibirCodigoBarras
        '
        Me.chkReciboExibirCodigoBarras.Location = New System.Drawing.Point(544, 353)
        Me.chkReciboExibirCodigoBarras.Name = "chkReciboExibirCodigoBarras"
        Me.chkReciboExibirCodigoBarras.Properties.Caption = "Exibir Código de Barras"
        Me.chkReciboExibirCodigoBarras.Size = New System.Drawing.Size(397, 19)
        Me.chkReciboExibirCodigoBarras.TabIndex = 248
        '
        'chkReciboExibirModulo
        '
        Me.chkReciboExibirModulo.Location = New System.Drawing.Point(544, 330)
        Me.chkReciboExibirModulo.Name = "chkReciboExibirModulo"
        Me.chkReciboExibirModulo.Properties.Caption = "Exibir Módulo"
        Me.chkReciboExibirModulo.Size = New System.Drawing.Size(397, 19)
        Me.chkReciboExibirModulo.TabIndex = 247
        '
        'chkIgnorarEspeciais
        '
        Me.chkIgnorarEspeciais.Location = New System.Drawing.Point(532, 661)
        Me.chkIgnorarEspeciais.Name = "chkIgnorarEspeciais"
        Me.chkIgnorarEspeciais.Properties.Caption = "No Lançamento Ignorar a configuração do Produto (Somente neste Caixa)"
        Me.chkIgnorarEspeciais.Size = New System.Drawing.Size(421, 19)
        Me.chkIgnorarEspeciais.TabIndex = 245
        '
        'chkReciboDelivery
        '
        Me.chkReciboDelivery.Location = New System.Drawing.Point(792, 307)
        Me.chkReciboDelivery.Name = "chkReciboDelivery"
        Me.chkReciboDelivery.Properties.Caption = "Delivery"
        Me.chkReciboDelivery.Size = New System.Drawing.Size(149, 19)
        Me.chkReciboDelivery.TabIndex = 243
        '
        'chkReciboBalcao
        '
        Me.chkReciboBalcao.Location = New System.Drawing.Point(718, 307)
        Me.chkReciboBalcao.Name = "chkReciboBalcao"
        Me.chkReciboBalcao.Properties.Caption = "Balcão"
        Me.chkReciboBalcao.Size = New System.Drawing.Size(70, 19)
        Me.chkReciboBalcao.TabIndex = 242
        '
        'chkReciboCartao
        '
        Me.chkReciboCartao.Location = New System.Drawing.Point(618, 307)
        Me.chkReciboCartao.Name = "chkReciboCartao"
        Me.chkReciboCartao.Properties.Caption = "Cartão"
        Me.chkReciboCartao.Size = New System.Drawing.Size(96, 19)
        Me.chkReciboCartao.TabIndex = 241
        '
        'chkReciboMesa
        '
        Me.chkReciboMesa.Location = New System.Drawing.Point(544, 307)
        Me.chkReciboMesa.Name = "chkReciboMesa"
        Me.chkReciboMesa.Properties.Caption = "Mesa"
        Me.chkReciboMesa.Size = New System.Drawing.Size(70, 19)
        Me.chkReciboMesa.TabIndex = 239
        '
        'chkImpressaoAgrupadaCartao
        '
        Me.chkImpressaoAgrupadaCartao.Location = New System.Drawing.Point(532, 230)
        Me.chkImpressaoAgrupadaCartao.Name = "chkImpressaoAgrupadaCartao"
        Me.chkImpressaoAgrupadaCartao.Properties.Caption = "Impressão de Pedidos Agrupada módulo CARTÃO"
        Me.chkImpressaoAgrupadaCartao.Size = New System.Drawing.Size(421, 19)
        Me.chkImpressaoAgrupadaCartao.TabIndex = 237
        '
        'chkReciboResumoVenda
        '
        Me.chkReciboResumoVenda.Location = New System.Drawing.Point(718, 284)
        Me.chkReciboResumoVenda.Name = "chkReciboResumoVenda"
        Me.chkReciboResumoVenda.Properties.Caption = "Resumo da Venda"
        Me.chkReciboResumoVenda.Size = New System.Drawing.Size(223, 19)
        Me.chkReciboResumoVenda.TabIndex = 235
        '
        'chkRepetirCabecalho
        '
        Me.chkRepetirCabecalho.Location = New System.Drawing.Point(532, 184)
        Me.chkRepetirCabecalho.Name = "chkRepetirCabecalho"
        Me.chkRepetirCabecalho.Properties.Caption = "Repetir Cabeçalho no Rodapé nos Pedidos MESA/CARTÃO"
        Me.chkRepetirCabecalho.Size = New System.Drawing.Size(421, 19)
        Me.chkRepetirCabecalho.TabIndex = 234
        '
        'chkImprimirComprovanteTransferencia
        '
        Me.chkImprimirComprovanteTransferencia.Location = New System.Drawing.Point(532, 457)
        Me.chkImprimirComprovanteTransferencia.Name = "chkImprimirComprovanteTransferencia"
        Me.chkImprimirComprovanteTransferencia.Properties.Caption = "Imprimir Comprovante de Transferência"
        Me.chkImprimirComprovanteTransferencia.Size = New System.Drawing.Size(421, 19)
        Me.chkImprimirComprovanteTransferencia.TabIndex = 227
        '
        'chkNaoImprimirObsExpedicao
        '
        Me.chkNaoImprimirObsExpedicao.EnterMoveNextControl = True
        Me.chkNaoImprimirObsExpedicao.Location = New System.Drawing.Point(532, 546)
        Me.chkNaoImprimirObsExpedicao.MaximumSize = New System.Drawing.Size(300, 0)
        Me.chkNaoImprimirObsExpedicao.Name = "chkNaoImprimirObsExpedicao"
        Me.chkNaoImprimirObsExpedicao.Properties.Caption = "Não Imprimir Obs na Expedição"
        Me.chkNaoImprimirObsExpedicao.Size = New System.Drawing.Size(300, 19)
        Me.chkNaoImprimirObsExpedicao.TabIndex = 17
        '
        'chkEmitirCupomFiscalSemEmitrDocumento
        '
        Me.chkEmitirCupomFiscalSemEmitrDocumento.EnterMoveNextControl = True
        Me.chkEmitirCupomFiscalSemEmitrDocumento.Location = New System.Drawing.Point(532, 615)
        Me.chkEmitirCupomFiscalSemEmitrDocumento.MaximumSize = New System.Drawing.Size(300, 0)
        Me.chkEmitirCupomFiscalSemEmitrDocumento.Name = "chkEmitirCupomFiscalSemEmitrDocumento"
        Me.chkEmitirCupomFiscalSemEmitrDocumento.Properties.Caption = "Emitir Cupom Fiscal Sem Emitir Documento"
        Me.chkEmitirCupomFiscalSemEmitrDocumento.Size = New System.Drawing.Size(300, 19)
        Me.chkEmitirCupomFiscalSemEmitrDocumento.TabIndex = 24
        '
        'chknaoImpLeituraXnaAbertCaixa
        '
        Me.chknaoImpLeituraXnaAbertCaixa.EnterMoveNextControl = True
        Me.chknaoImpLeituraXnaAbertCaixa.Location = New System.Drawing.Point(532, 638)
        Me.chknaoImpLeituraXnaAbertCaixa.MaximumSize = New System.Drawing.Size(300, 0)
        Me.chknaoImpLeituraXnaAbertCaixa.Name = "chknaoImpLeituraXnaAbertCaixa"
        Me.chknaoImpLeituraXnaAbertCaixa.Properties.Caption = "Não Imprimir Leitura X na Abertura de Caixa"
        Me.chknaoImpLeituraXnaAbertCaixa.Size = New System.Drawing.Size(300, 19)
        Me.chknaoImpLeituraXnaAbertCaixa.TabIndex = 22
        '
        'chkNaoImprimirRepique
        '
        Me.chkNaoImprimirRepique.EnterMoveNextControl = True
        Me.chkNaoImprimirRepique.Location = New System.Drawing.Point(532, 569)
        Me.chkNaoImprimirRepique.MaximumSize = New System.Drawing.Size(300, 0)
        Me.chkNaoImprimirRepique.Name = "chkNaoImprimirRepique"
        Me.chkNaoImprimirRepique.Properties.Caption = "Não Imprimir Repique"
        Me.chkNaoImprimirRepique.Size = New System.Drawing.Size(300, 19)
        Me.chkNaoImprimirRepique.TabIndex = 19
        '
        'chkImprimirCancelamentoProducao
        '
        Me.chkImprimirCancelamentoProducao.EnterMoveNextControl = True
        Me.chkImprimirCancelamentoProducao.Location = New System.Drawing.Point(532, 411)
        Me.chkImprimirCancelamentoProducao.MaximumSize = New System.Drawing.Size(300, 0)
        Me.chkImprimirCancelamentoProducao.Name = "chkImprimirCancelamentoProducao"
        Me.chkImprimirCancelamentoProducao.Properties.Caption = "Imprimir Cancelamento do Produto na Produção"
        Me.chkImprimirCancelamentoProducao.Size = New System.Drawing.Size(300, 19)
        Me.chkImprimirCancelamentoProducao.TabIndex = 13
        '
        'chkAumentarFonteObs
        '
        Me.chkAumentarFonteObs.EnterMoveNextControl = True
        Me.chkAumentarFonteObs.Location = New System.Drawing.Point(532, 592)
        Me.chkAumentarFonteObs.MaximumSize = New System.Drawing.Size(300, 0)
        Me.chkAumentarFonteObs.Name = "chkAumentarFonteObs"
        Me.chkAumentarFonteObs.Properties.Caption = "Negrito nas Observações"
        Me.chkAumentarFonteObs.Size = New System.Drawing.Size(300, 19)
        Me.chkAumentarFonteObs.TabIndex = 20
        '
        'chkImpCompCancelamentos
        '
        Me.chkImpCompCancelamentos.EnterMoveNextControl = True
        Me.chkImpCompCancelamentos.Location = New System.Drawing.Point(532, 434)
        Me.chkImpCompCancelamentos.MaximumSize = New System.Drawing.Size(300, 0)
        Me.chkImpCompCancelamentos.Name = "chkImpCompCancelamentos"
        Me.chkImpCompCancelamentos.Properties.Caption = "Imprimir Comprovante de Cancelamentos"
        Me.chkImpCompCancelamentos.Size = New System.Drawing.Size(300, 19)
        Me.chkImpCompCancelamentos.TabIndex = 14
        '
        'chkNaoImpProdPrecoZero
        '
        Me.chkNaoImpProdPrecoZero.EnterMoveNextControl = True
        Me.chkNaoImpProdPrecoZero.Location = New System.Drawing.Point(532, 523)
        Me.chkNaoImpProdPrecoZero.MaximumSize = New System.Drawing.Size(300, 0)
        Me.chkNaoImpProdPrecoZero.Name = "chkNaoImpProdPrecoZero"
        Me.chkNaoImpProdPrecoZero.Properties.Caption = "Não Imprimir Produtos com Preço Zero na Pré Conta"
        Me.chkNaoImpProdPrecoZero.Size = New System.Drawing.Size(300, 19)
        Me.chkNaoImpProdPrecoZero.TabIndex = 15
        '
        'chkTrabalharComImpProducao
        '
        Me.chkTrabalharComImpProducao.EnterMoveNextControl = True
        Me.chkTrabalharComImpProducao.Location = New System.Drawing.Point(532, 207)
        Me.chkTrabalharComImpProducao.MaximumSize = New System.Drawing.Size(300, 0)
        Me.chkTrabalharComImpProducao.Name = "chkTrabalharComImpProducao"
        Me.chkTrabalharComImpProducao.Properties.Caption = "Trabalhar com Impressora de Produção"
        Me.chkTrabalharComImpProducao.Size = New System.Drawing.Size(300, 19)
        Me.chkTrabalharComImpProducao.TabIndex = 10
        '
        'chkImprimirReciboPagamento
        '
        Me.chkImprimirReciboPagamento.EnterMoveNextControl = True
        Me.chkImprimirReciboPagamento.Location = New System.Drawing.Point(544, 284)
        Me.chkImprimirReciboPagamento.MaximumSize = New System.Drawing.Size(300, 0)
        Me.chkImprimirReciboPagamento.Name = "chkImprimirReciboPagamento"
        Me.chkImprimirReciboPagamento.Properties.Caption = "Imprimir Recibo de Pagamento"
        Me.chkImprimirReciboPagamento.Size = New System.Drawing.Size(170, 19)
        Me.chkImprimirReciboPagamento.TabIndex = 11
        '
        'chkImprimirCupomInvertido
        '
        Me.chkImprimirCupomInvertido.EnterMoveNextControl = True
        Me.chkImprimirCupomInvertido.Location = New System.Drawing.Point(532, 388)
        Me.chkImprimirCupomInvertido.MaximumSize = New System.Drawing.Size(300, 0)
        Me.chkImprimirCupomInvertido.Name = "chkImprimirCupomInvertido"
        Me.chkImprimirCupomInvertido.Properties.Caption = "Imprimir Cupom Pedido Invertido (Qtd x Produto)"
        Me.chkImprimirCupomInvertido.Size = New System.Drawing.Size(300, 19)
        Me.chkImprimirCupomInvertido.TabIndex = 12
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.TabbedControlGroup1, Me.LayoutControlItem34, Me.EmptySpaceItem12, Me.LayoutControlItem29, Me.LayoutControlItem30, Me.EmptySpaceItem13, Me.LayoutControlItem3, Me.LayoutControlItem27, Me.LayoutControlItem23, Me.EmptySpaceItem6, Me.LayoutControlItem32, Me.EmptySpaceItem7, Me.SimpleSeparator1, Me.abaComissionamento, Me.EmptySpaceItem17, Me.EmptySpaceItem15, Me.LayoutControlItem10, Me.LayoutControlItem33, Me.LayoutControlItem35, Me.EmptySpaceItem20, Me.LayoutControlItem14, Me.TabbedControlGroup2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(40, 40, 20, 40)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1007, 778)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 312)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 20)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 20)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(478, 20)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 129)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup3
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(478, 183)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3})
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.EmptySpaceItem5, Me.LayoutControlItem1, Me.LayoutControlItem31, Me.LayoutControlItem21, Me.LayoutControlItem8, Me.EmptySpaceItem4, Me.LayoutControlItem22, Me.lciServicoEmissaoAcrescimo})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(454, 137)
        Me.LayoutControlGroup3.Text = "Serviço"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtValorServico
        Me.LayoutControlItem6.CustomizationFormText = "Valor Taxa"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(100, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(110, 24)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(110, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(110, 24)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 127)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(454, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkCobrarServico
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(100, 24)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(100, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(100, 24)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.LabelControl4
        Me.LayoutControlItem31.CustomizationFormText = "LayoutControlItem30"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(210, 0)
        Me.LayoutControlItem31.MaxSize = New System.Drawing.Size(110, 24)
        Me.LayoutControlItem31.MinSize = New System.Drawing.Size(103, 24)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem31.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem31.Text = "LayoutControlItem30"
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.chkMsgServicoNaoObrigatorio
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(454, 23)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.chkImprimiServicoManual
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 104)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(454, 23)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(453, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(453, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(454, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.chkSempreExibirServicoRecebimento
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 81)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(454, 23)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'lciServicoEmissaoAcrescimo
        '
        Me.lciServicoEmissaoAcrescimo.Control = Me.chkServicoEmissaoAcrescimo
        Me.lciServicoEmissaoAcrescimo.Location = New System.Drawing.Point(0, 24)
        Me.lciServicoEmissaoAcrescimo.MaxSize = New System.Drawing.Size(0, 24)
        Me.lciServicoEmissaoAcrescimo.MinSize = New System.Drawing.Size(79, 24)
        Me.lciServicoEmissaoAcrescimo.Name = "lciServicoEmissaoAcrescimo"
        Me.lciServicoEmissaoAcrescimo.Size = New System.Drawing.Size(454, 24)
        Me.lciServicoEmissaoAcrescimo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciServicoEmissaoAcrescimo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciServicoEmissaoAcrescimo.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.LabelControl6
        Me.LayoutControlItem34.CustomizationFormText = "LayoutControlItem30"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 65)
        Me.LayoutControlItem34.MaxSize = New System.Drawing.Size(0, 20)
        Me.LayoutControlItem34.MinSize = New System.Drawing.Size(1, 20)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem34.Size = New System.Drawing.Size(478, 20)
        Me.LayoutControlItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem34.Text = "LayoutControlItem30"
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 85)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(1, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(478, 10)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.txtValorTroco
        Me.LayoutControlItem29.CustomizationFormText = "Valor Taxa"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 95)
        Me.LayoutControlItem29.MaxSize = New System.Drawing.Size(254, 24)
        Me.LayoutControlItem29.MinSize = New System.Drawing.Size(254, 24)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(254, 24)
        Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem29.Text = "Valor Aceitável para Troco"
        Me.LayoutControlItem29.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem29.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(150, 13)
        Me.LayoutControlItem29.TextToControlDistance = 0
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.LabelControl3
        Me.LayoutControlItem30.Location = New System.Drawing.Point(254, 95)
        Me.LayoutControlItem30.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(75, 24)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(224, 24)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 119)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(478, 10)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.chkComissaoPorSetor
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 332)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 25)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(72, 25)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(478, 25)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "LayoutControlItem1"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.LabelControl1
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(44, 0)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(217, 53)
        Me.LayoutControlItem27.Text = "LayoutControlItem7"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.LabelControl2
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(261, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(56, 53)
        Me.LayoutControlItem23.Text = "LayoutControlItem6"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(317, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(456, 53)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.btnSalvar
        Me.LayoutControlItem32.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LayoutControlItem32.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(773, 0)
        Me.LayoutControlItem32.MaxSize = New System.Drawing.Size(154, 0)
        Me.LayoutControlItem32.MinSize = New System.Drawing.Size(154, 44)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(154, 53)
        Me.LayoutControlItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem32.Text = "LayoutControlItem18"
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 55)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(927, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 53)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(927, 2)
        '
        'abaComissionamento
        '
        Me.abaComissionamento.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.EmptySpaceItem3, Me.LayoutControlItem7, Me.LayoutControlItem4, Me.LayoutControlItem5})
        Me.abaComissionamento.Location = New System.Drawing.Point(0, 357)
        Me.abaComissionamento.Name = "abaComissionamento"
        Me.abaComissionamento.Size = New System.Drawing.Size(478, 297)
        Me.abaComissionamento.Text = "Comissionamento "
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.grdControlComissionamento
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 52)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(454, 202)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 42)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(454, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtDescricaoSetor
        Me.LayoutControlItem7.CustomizationFormText = "Valor Taxa"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(249, 42)
        Me.LayoutControlItem7.Text = "Descrição do Setor"
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(150, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkSetorBelnonex
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(249, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(100, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(100, 41)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 20, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(100, 42)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "LayoutControlItem1"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem5.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem5.Control = Me.txtValorComissao
        Me.LayoutControlItem5.CustomizationFormText = "Valor do Serviço (%)"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(349, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(105, 0)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(105, 42)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(105, 42)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Comissão (%)"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(145, 13)
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(478, 65)
        Me.EmptySpaceItem17.MaxSize = New System.Drawing.Size(300, 40)
        Me.EmptySpaceItem17.MinSize = New System.Drawing.Size(104, 40)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(449, 40)
        Me.EmptySpaceItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem17.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(0, 698)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(0, 20)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(104, 20)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(478, 20)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem15.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.btnAdicionaComissao
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(316, 654)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(162, 44)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 2, 2, 2)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(162, 44)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "LayoutControlItem18"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.btnSalvarComissionamento
        Me.LayoutControlItem33.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 654)
        Me.LayoutControlItem33.MinSize = New System.Drawing.Size(162, 44)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(162, 44)
        Me.LayoutControlItem33.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem33.Text = "LayoutControlItem18"
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.btnExcluir
        Me.LayoutControlItem35.Location = New System.Drawing.Point(162, 654)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(154, 44)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextVisible = False
        '
        'EmptySpaceItem20
        '
        Me.EmptySpaceItem20.AllowHotTrack = False
        Me.EmptySpaceItem20.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(478, 698)
        Me.EmptySpaceItem20.MaxSize = New System.Drawing.Size(300, 20)
        Me.EmptySpaceItem20.MinSize = New System.Drawing.Size(104, 20)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(449, 20)
        Me.EmptySpaceItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem20.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem20.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.SimpleButton1
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(44, 53)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'TabbedControlGroup2
        '
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(478, 105)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup5
        Me.TabbedControlGroup2.SelectedTabPageIndex = 1
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(449, 593)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup5})
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciNaoPreencherBaixaNoEnter, Me.lciFocoBalcao, Me.lciFocoMesaCartao, Me.lciFocoDelivery, Me.lciPermitirMesaSemServico, Me.LayoutControlItem19, Me.LayoutControlItem17, Me.lciLimitePendura, Me.LayoutControlItem24, Me.LayoutControlItem36, Me.LayoutControlItem37, Me.lciChkSelecionarTodosItensLancamento, Me.lciPenduraPadrao, Me.lciLayoutListaLancamento, Me.LayoutControlItem44})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(425, 547)
        Me.LayoutControlGroup5.Text = "Opções de Ação"
        '
        'lciNaoPreencherBaixaNoEnter
        '
        Me.lciNaoPreencherBaixaNoEnter.Control = Me.chkNaoPreencherValorNoEnter
        Me.lciNaoPreencherBaixaNoEnter.Location = New System.Drawing.Point(0, 0)
        Me.lciNaoPreencherBaixaNoEnter.Name = "lciNaoPreencherBaixaNoEnter"
        Me.lciNaoPreencherBaixaNoEnter.Size = New System.Drawing.Size(425, 23)
        Me.lciNaoPreencherBaixaNoEnter.TextSize = New System.Drawing.Size(0, 0)
        Me.lciNaoPreencherBaixaNoEnter.TextVisible = False
        '
        'lciFocoBalcao
        '
        Me.lciFocoBalcao.Control = Me.chkFocoBalcao
        Me.lciFocoBalcao.Location = New System.Drawing.Point(0, 23)
        Me.lciFocoBalcao.MaxSize = New System.Drawing.Size(0, 24)
        Me.lciFocoBalcao.MinSize = New System.Drawing.Size(79, 24)
        Me.lciFocoBalcao.Name = "lciFocoBalcao"
        Me.lciFocoBalcao.Size = New System.Drawing.Size(425, 24)
        Me.lciFocoBalcao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFocoBalcao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFocoBalcao.TextVisible = False
        '
        'lciFocoMesaCartao
        '
        Me.lciFocoMesaCartao.Control = Me.chkFocoMesaCartao
        Me.lciFocoMesaCartao.Location = New System.Drawing.Point(0, 47)
        Me.lciFocoMesaCartao.MaxSize = New System.Drawing.Size(0, 24)
        Me.lciFocoMesaCartao.MinSize = New System.Drawing.Size(79, 24)
        Me.lciFocoMesaCartao.Name = "lciFocoMesaCartao"
        Me.lciFocoMesaCartao.Size = New System.Drawing.Size(425, 24)
        Me.lciFocoMesaCartao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFocoMesaCartao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFocoMesaCartao.TextVisible = False
        '
        'lciFocoDelivery
        '
        Me.lciFocoDelivery.Control = Me.chkFocoDelivery
        Me.lciFocoDelivery.Location = New System.Drawing.Point(0, 71)
        Me.lciFocoDelivery.MaxSize = New System.Drawing.Size(0, 24)
        Me.lciFocoDelivery.MinSize = New System.Drawing.Size(79, 24)
        Me.lciFocoDelivery.Name = "lciFocoDelivery"
        Me.lciFocoDelivery.Size = New System.Drawing.Size(425, 24)
        Me.lciFocoDelivery.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFocoDelivery.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFocoDelivery.TextVisible = False
        '
        'lciPermitirMesaSemServico
        '
        Me.lciPermitirMesaSemServico.Control = Me.chkRestringirMesaSemServico
        Me.lciPermitirMesaSemServico.Location = New System.Drawing.Point(0, 118)
        Me.lciPermitirMesaSemServico.MaxSize = New System.Drawing.Size(0, 24)
        Me.lciPermitirMesaSemServico.MinSize = New System.Drawing.Size(79, 24)
        Me.lciPermitirMesaSemServico.Name = "lciPermitirMesaSemServico"
        Me.lciPermitirMesaSemServico.Size = New System.Drawing.Size(425, 24)
        Me.lciPermitirMesaSemServico.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPermitirMesaSemServico.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPermitirMesaSemServico.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.chkNaoPedirSenhaDesconto
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 142)
        Me.LayoutControlItem19.MaxSize = New System.Drawing.Size(300, 23)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(197, 23)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(425, 23)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        Me.LayoutControlItem19.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.chkAceitarRecebPenduraSaldoNegativo
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 165)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(300, 23)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(280, 23)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(425, 23)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        Me.LayoutControlItem17.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'lciLimitePendura
        '
        Me.lciLimitePendura.Control = Me.txtLimitePendura
        Me.lciLimitePendura.Location = New System.Drawing.Point(0, 188)
        Me.lciLimitePendura.MaxSize = New System.Drawing.Size(154, 40)
        Me.lciLimitePendura.MinSize = New System.Drawing.Size(154, 40)
        Me.lciLimitePendura.Name = "lciLimitePendura"
        Me.lciLimitePendura.Size = New System.Drawing.Size(425, 40)
        Me.lciLimitePendura.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLimitePendura.Text = "Limite Pendura(0= Sem Limite)"
        Me.lciLimitePendura.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciLimitePendura.TextSize = New System.Drawing.Size(145, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.chkPermitirDivisaoCupomFiscal
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 251)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(300, 23)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(232, 23)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(425, 23)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        Me.LayoutControlItem24.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.chkNaoFecharCaixaMovimentoAberto
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 274)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(425, 23)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.chkRealizarBaixaModuloOrcamento
        Me.LayoutControlItem37.Location = New System.Drawing.Point(0, 297)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(425, 23)
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem37.TextVisible = False
        Me.LayoutControlItem37.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'lciChkSelecionarTodosItensLancamento
        '
        Me.lciChkSelecionarTodosItensLancamento.Control = Me.chkSelecionarTodosItensLancamento
        Me.lciChkSelecionarTodosItensLancamento.Location = New System.Drawing.Point(0, 320)
        Me.lciChkSelecionarTodosItensLancamento.Name = "lciChkSelecionarTodosItensLancamento"
        Me.lciChkSelecionarTodosItensLancamento.Size = New System.Drawing.Size(425, 23)
        Me.lciChkSelecionarTodosItensLancamento.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkSelecionarTodosItensLancamento.TextVisible = False
        '
        'lciPenduraPadrao
        '
        Me.lciPenduraPadrao.Control = Me.chkPenduraPadrao
        Me.lciPenduraPadrao.Location = New System.Drawing.Point(0, 228)
        Me.lciPenduraPadrao.MaxSize = New System.Drawing.Size(0, 23)
        Me.lciPenduraPadrao.MinSize = New System.Drawing.Size(79, 23)
        Me.lciPenduraPadrao.Name = "lciPenduraPadrao"
        Me.lciPenduraPadrao.Size = New System.Drawing.Size(425, 23)
        Me.lciPenduraPadrao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPenduraPadrao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPenduraPadrao.TextVisible = False
        '
        'lciLayoutListaLancamento
        '
        Me.lciLayoutListaLancamento.Control = Me.cmbLayoutListaLancamento
        Me.lciLayoutListaLancamento.Location = New System.Drawing.Point(0, 343)
        Me.lciLayoutListaLancamento.MaxSize = New System.Drawing.Size(302, 24)
        Me.lciLayoutListaLancamento.MinSize = New System.Drawing.Size(202, 24)
        Me.lciLayoutListaLancamento.Name = "lciLayoutListaLancamento"
        Me.lciLayoutListaLancamento.Size = New System.Drawing.Size(425, 204)
        Me.lciLayoutListaLancamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLayoutListaLancamento.Text = "Layout Lista Lançamento"
        Me.lciLayoutListaLancamento.TextSize = New System.Drawing.Size(145, 13)
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.chkFocarTelaVenda
        Me.LayoutControlItem44.Location = New System.Drawing.Point(0, 95)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(425, 23)
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem44.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciRepetirCabecalho, Me.LayoutControlItem12, Me.LayoutControlItem9, Me.lciImpressaoAgrupadaCartao, Me.LayoutControlItem18, Me.LayoutControlItem15, Me.lciChkImprimirComprovanteTransferencia, Me.LayoutControlItem13, Me.LayoutControlItem28, Me.LayoutControlItem20, Me.LayoutControlItem16, Me.LayoutControlItem26, Me.LayoutControlItem25, Me.EmptySpaceItem10, Me.LayoutControlGroup4, Me.lciIgnoraEspeciais, Me.lciDescricaoModulo, Me.lciDestacarAutoAtendimento, Me.lciTransferennciaImprimirProducao})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(425, 547)
        Me.LayoutControlGroup2.Text = "Opções de Impressão"
        '
        'lciRepetirCabecalho
        '
        Me.lciRepetirCabecalho.Control = Me.chkRepetirCabecalho
        Me.lciRepetirCabecalho.Location = New System.Drawing.Point(0, 23)
        Me.lciRepetirCabecalho.MaxSize = New System.Drawing.Size(0, 23)
        Me.lciRepetirCabecalho.MinSize = New System.Drawing.Size(79, 23)
        Me.lciRepetirCabecalho.Name = "lciRepetirCabecalho"
        Me.lciRepetirCabecalho.Size = New System.Drawing.Size(425, 23)
        Me.lciRepetirCabecalho.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciRepetirCabecalho.TextSize = New System.Drawing.Size(0, 0)
        Me.lciRepetirCabecalho.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.chkTrabalharComImpProducao
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 46)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(214, 23)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(425, 23)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.chkImprimirCupomInvertido
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 227)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(300, 23)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(261, 23)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(425, 23)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        Me.LayoutControlItem9.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'lciImpressaoAgrupadaCartao
        '
        Me.lciImpressaoAgrupadaCartao.Control = Me.chkImpressaoAgrupadaCartao
        Me.lciImpressaoAgrupadaCartao.Location = New System.Drawing.Point(0, 69)
        Me.lciImpressaoAgrupadaCartao.MaxSize = New System.Drawing.Size(0, 23)
        Me.lciImpressaoAgrupadaCartao.MinSize = New System.Drawing.Size(79, 23)
        Me.lciImpressaoAgrupadaCartao.Name = "lciImpressaoAgrupadaCartao"
        Me.lciImpressaoAgrupadaCartao.Size = New System.Drawing.Size(425, 23)
        Me.lciImpressaoAgrupadaCartao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciImpressaoAgrupadaCartao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciImpressaoAgrupadaCartao.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.chkImprimirCancelamentoProducao
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 250)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(300, 23)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(254, 23)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(425, 23)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.chkImpCompCancelamentos
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 273)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(301, 23)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(301, 23)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(425, 23)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'lciChkImprimirComprovanteTransferencia
        '
        Me.lciChkImprimirComprovanteTransferencia.Control = Me.chkImprimirComprovanteTransferencia
        Me.lciChkImprimirComprovanteTransferencia.Location = New System.Drawing.Point(0, 296)
        Me.lciChkImprimirComprovanteTransferencia.MaxSize = New System.Drawing.Size(254, 23)
        Me.lciChkImprimirComprovanteTransferencia.MinSize = New System.Drawing.Size(254, 23)
        Me.lciChkImprimirComprovanteTransferencia.Name = "lciChkImprimirComprovanteTransferencia"
        Me.lciChkImprimirComprovanteTransferencia.Size = New System.Drawing.Size(425, 23)
        Me.lciChkImprimirComprovanteTransferencia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkImprimirComprovanteTransferencia.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkImprimirComprovanteTransferencia.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.chkNaoImpProdPrecoZero
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 362)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(300, 23)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(209, 23)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(425, 23)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.chkNaoImprimirObsExpedicao
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 385)
        Me.LayoutControlItem28.MaxSize = New System.Drawing.Size(300, 23)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(175, 23)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(425, 23)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        Me.LayoutControlItem28.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.chkNaoImprimirRepique
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 408)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(300, 23)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(128, 23)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(425, 23)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        Me.LayoutControlItem20.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.chkAumentarFonteObs
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 431)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(300, 23)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(190, 23)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(425, 23)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.chkEmitirCupomFiscalSemEmitrDocumento
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 454)
        Me.LayoutControlItem26.MaxSize = New System.Drawing.Size(300, 23)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(226, 23)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(425, 23)
        Me.LayoutControlItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        Me.LayoutControlItem26.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.chknaoImpLeituraXnaAbertCaixa
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 477)
        Me.LayoutControlItem25.MaxSize = New System.Drawing.Size(300, 23)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(237, 23)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(425, 23)
        Me.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        Me.LayoutControlItem25.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 342)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(300, 20)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(104, 20)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(425, 20)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.lciResumoVendaTicket, Me.LayoutControlItem38, Me.LayoutControlItem40, Me.LayoutControlItem41, Me.LayoutControlItem42, Me.LayoutControlItem39, Me.LayoutControlItem43})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(425, 135)
        Me.LayoutControlGroup4.Text = "Recibo de Baixa"
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.chkImprimirReciboPagamento
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(174, 23)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(174, 23)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(174, 23)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'lciResumoVendaTicket
        '
        Me.lciResumoVendaTicket.Control = Me.chkReciboResumoVenda
        Me.lciResumoVendaTicket.Location = New System.Drawing.Point(174, 0)
        Me.lciResumoVendaTicket.MaxSize = New System.Drawing.Size(0, 23)
        Me.lciResumoVendaTicket.MinSize = New System.Drawing.Size(79, 23)
        Me.lciResumoVendaTicket.Name = "lciResumoVendaTicket"
        Me.lciResumoVendaTicket.Size = New System.Drawing.Size(227, 23)
        Me.lciResumoVendaTicket.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciResumoVendaTicket.TextSize = New System.Drawing.Size(0, 0)
        Me.lciResumoVendaTicket.TextVisible = False
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.chkReciboMesa
        Me.LayoutControlItem38.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem38.MaxSize = New System.Drawing.Size(74, 23)
        Me.LayoutControlItem38.MinSize = New System.Drawing.Size(74, 23)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(74, 23)
        Me.LayoutControlItem38.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem38.TextVisible = False
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.chkReciboCartao
        Me.LayoutControlItem40.Location = New System.Drawing.Point(74, 23)
        Me.LayoutControlItem40.MaxSize = New System.Drawing.Size(74, 23)
        Me.LayoutControlItem40.MinSize = New System.Drawing.Size(74, 23)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(100, 23)
        Me.LayoutControlItem40.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem40.TextVisible = False
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.chkReciboBalcao
        Me.LayoutControlItem41.Location = New System.Drawing.Point(174, 23)
        Me.LayoutControlItem41.MaxSize = New System.Drawing.Size(74, 23)
        Me.LayoutControlItem41.MinSize = New System.Drawing.Size(74, 23)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(74, 23)
        Me.LayoutControlItem41.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem41.TextVisible = False
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.chkReciboDelivery
        Me.LayoutControlItem42.Location = New System.Drawing.Point(248, 23)
        Me.LayoutControlItem42.MaxSize = New System.Drawing.Size(74, 23)
        Me.LayoutControlItem42.MinSize = New System.Drawing.Size(74, 23)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(153, 23)
        Me.LayoutControlItem42.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem42.TextVisible = False
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.chkReciboExibirModulo
        Me.LayoutControlItem39.Location = New System.Drawing.Point(0, 46)
        Me.LayoutControlItem39.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem39.MinSize = New System.Drawing.Size(79, 23)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(401, 23)
        Me.LayoutControlItem39.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem39.TextVisible = False
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.chkReciboExibirCodigoBarras
        Me.LayoutControlItem43.Location = New System.Drawing.Point(0, 69)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(401, 23)
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem43.TextVisible = False
        '
        'lciIgnoraEspeciais
        '
        Me.lciIgnoraEspeciais.Control = Me.chkIgnorarEspeciais
        Me.lciIgnoraEspeciais.Location = New System.Drawing.Point(0, 500)
        Me.lciIgnoraEspeciais.Name = "lciIgnoraEspeciais"
        Me.lciIgnoraEspeciais.Size = New System.Drawing.Size(425, 23)
        Me.lciIgnoraEspeciais.TextSize = New System.Drawing.Size(0, 0)
        Me.lciIgnoraEspeciais.TextVisible = False
        '
        'lciDescricaoModulo
        '
        Me.lciDescricaoModulo.Control = Me.txtDescricaoModulo
        Me.lciDescricaoModulo.Location = New System.Drawing.Point(0, 523)
        Me.lciDescricaoModulo.MaxSize = New System.Drawing.Size(302, 24)
        Me.lciDescricaoModulo.MinSize = New System.Drawing.Size(302, 24)
        Me.lciDescricaoModulo.Name = "lciDescricaoModulo"
        Me.lciDescricaoModulo.Size = New System.Drawing.Size(425, 24)
        Me.lciDescricaoModulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDescricaoModulo.Text = "Descrição do Módulo"
        Me.lciDescricaoModulo.TextSize = New System.Drawing.Size(145, 13)
        '
        'lciDestacarAutoAtendimento
        '
        Me.lciDestacarAutoAtendimento.Control = Me.chkDestacarAutoAtendimentoProducao
        Me.lciDestacarAutoAtendimento.Location = New System.Drawing.Point(0, 0)
        Me.lciDestacarAutoAtendimento.MaxSize = New System.Drawing.Size(0, 23)
        Me.lciDestacarAutoAtendimento.MinSize = New System.Drawing.Size(79, 23)
        Me.lciDestacarAutoAtendimento.Name = "lciDestacarAutoAtendimento"
        Me.lciDestacarAutoAtendimento.Size = New System.Drawing.Size(425, 23)
        Me.lciDestacarAutoAtendimento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDestacarAutoAtendimento.TextSize = New System.Drawing.Size(0, 0)
        Me.lciDestacarAutoAtendimento.TextVisible = False
        '
        'lciTransferennciaImprimirProducao
        '
        Me.lciTransferennciaImprimirProducao.Control = Me.chkTransferennciaImprimirProducao
        Me.lciTransferennciaImprimirProducao.Location = New System.Drawing.Point(0, 319)
        Me.lciTransferennciaImprimirProducao.Name = "lciTransferennciaImprimirProducao"
        Me.lciTransferennciaImprimirProducao.Size = New System.Drawing.Size(425, 23)
        Me.lciTransferennciaImprimirProducao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTransferennciaImprimirProducao.TextVisible = False
        '
        'frm_controle_vendas_geral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_controle_vendas_geral"
        Me.ShowInTaskbar = False
        Me.Text = "frm_controle_vendas_geral"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.chkServicoEmissaoAcrescimo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSempreExibirServicoRecebimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMsgServicoNaoObrigatorio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlComissionamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewComissionamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImprimiServicoManual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCobrarServico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkComissaoPorSetor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSetorBelnonex.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorComissao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorServico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoSetor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorTroco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLayoutListaLancamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPenduraPadrao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSelecionarTodosItensLancamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNaoPreencherValorNoEnter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFocoDelivery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFocoMesaCartao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFocoBalcao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRestringirMesaSemServico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLimitePendura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRealizarBaixaModuloOrcamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNaoFecharCaixaMovimentoAberto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPermitirDivisaoCupomFiscal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNaoPedirSenhaDesconto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAceitarRecebPenduraSaldoNegativo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFocarTelaVenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTransferennciaImprimirProducao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDestacarAutoAtendimentoProducao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoModulo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReciboExibirCodigoBarras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReciboExibirModulo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIgnorarEspeciais.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReciboDelivery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReciboBalcao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReciboCartao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReciboMesa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImpressaoAgrupadaCartao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReciboResumoVenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRepetirCabecalho.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImprimirComprovanteTransferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNaoImprimirObsExpedicao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEmitirCupomFiscalSemEmitrDocumento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chknaoImpLeituraXnaAbertCaixa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNaoImprimirRepique.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImprimirCancelamentoProducao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAumentarFonteObs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImpCompCancelamentos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNaoImpProdPrecoZero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTrabalharComImpProducao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImprimirReciboPagamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImprimirCupomInvertido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciServicoEmissaoAcrescimo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaComissionamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNaoPreencherBaixaNoEnter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFocoBalcao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFocoMesaCartao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFocoDelivery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPermitirMesaSemServico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLimitePendura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkSelecionarTodosItensLancamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPenduraPadrao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLayoutListaLancamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRepetirCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciImpressaoAgrupadaCartao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkImprimirComprovanteTransferencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciResumoVendaTicket, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciIgnoraEspeciais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDescricaoModulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDestacarAutoAtendimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTransferennciaImprimirProducao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
