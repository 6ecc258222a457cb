Partial Class frm_mesa_cartao_balcao_teclado
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Mesa = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.Modulo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.imagem = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.tmrHoraAtual = New System.Windows.Forms.Timer()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalContador = New DevExpress.XtraEditors.LabelControl()
        Me.pctImagemProduto = New DevExpress.XtraEditors.PictureEdit()
        Me.nvpFrameBase = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.nvpBaseMapaSalao = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.lcBaseMapaSalao = New DevExpress.XtraLayout.LayoutControl()
        Me.pcMapaSalao = New DevExpress.XtraEditors.PanelControl()
        Me.lcGrpBaseMapa = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciMapaSalao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.nvpBaseLancamento = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.lcBasePageLancamento = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.vsbBarra = New DevExpress.XtraEditors.VScrollBar()
        Me.pnlObservacao = New System.Windows.Forms.Panel()
        Me.cmbObservacoes = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.pnlCodigoProduto = New System.Windows.Forms.Panel()
        Me.txtCodigoProduto = New DevExpress.XtraEditors.TextEdit()
        Me.pnlQuantidade = New System.Windows.Forms.Panel()
        Me.txtQtd = New DevExpress.XtraEditors.TextEdit()
        Me.lblUnidade = New DevExpress.XtraEditors.LabelControl()
        Me.lblValorUnitario = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescricaoProduto = New DevExpress.XtraEditors.LabelControl()
        Me.lcGrpBasePaneLancamento = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGridProdutos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciObs = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciQuantidadeProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciScroll = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciCodigo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciUnd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciValorUnitario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.pnlAtendente = New System.Windows.Forms.Panel()
        Me.txtCodigoAtendente = New DevExpress.XtraEditors.TextEdit()
        Me.pnlTxtPosicao = New System.Windows.Forms.Panel()
        Me.txtPosicaoMesa = New DevExpress.XtraEditors.TextEdit()
        Me.pnlEntregarNaMesa = New System.Windows.Forms.Panel()
        Me.txtEntregarNaMesa = New DevExpress.XtraEditors.TextEdit()
        Me.pnlTxtMesa = New System.Windows.Forms.Panel()
        Me.txtMesa = New DevExpress.XtraEditors.TextEdit()
        Me.lblServico = New DevExpress.XtraEditors.LabelControl()
        Me.lblAcrescimo = New DevExpress.XtraEditors.LabelControl()
        Me.lblDesconto = New DevExpress.XtraEditors.LabelControl()
        Me.lblSubTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciSubTotal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDesconto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAcrescimo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciServico = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTotal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciMesa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEntregarNaMesa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPosicaoMesa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAtendente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNvpFrameCentral = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciPctImagemProdutos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grdControlMesaLancamento = New DevExpress.XtraGrid.GridControl()
        Me.tvMesaLancamento = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.lblHora2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblServidor = New DevExpress.XtraEditors.LabelControl()
        Me.lblNumeroCaixa = New DevExpress.XtraEditors.LabelControl()
        Me.lblOperador = New DevExpress.XtraEditors.LabelControl()
        Me.lblVersao = New DevExpress.XtraEditors.LabelControl()
        Me.lblEmpresa = New DevExpress.XtraEditors.LabelControl()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.chkBtnFechamento = New DevExpress.XtraEditors.CheckButton()
        Me.chkBtnPortaria = New DevExpress.XtraEditors.CheckButton()
        Me.chkBtnTef = New DevExpress.XtraEditors.CheckButton()
        Me.chkBtnResumo = New DevExpress.XtraEditors.CheckButton()
        Me.chkBtnUtilitarios = New DevExpress.XtraEditors.CheckButton()
        Me.chkBtnOperacoes = New DevExpress.XtraEditors.CheckButton()
        Me.nvpFrameMenuRodape = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.nvpCaixa = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.lcBaseMenuCaixa = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechamentoConta = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMontagemPizza = New DevExpress.XtraEditors.SimpleButton()
        Me.btnControleEsperaBalcao = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDeletarProduto = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancelaUltimoProduto = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEditarProdutoEspecial = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReceber = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQuantidadePadrao = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDesconto = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAbrirGaveta = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNovaVenda = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAlterarQuantidade = New DevExpress.XtraEditors.SimpleButton()
        Me.lcGrpBaseMenuCaixa = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnNovaVenda = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnDesconto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnQtdPadrao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnAbrirGaveta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnReceber = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnEditarProdutoEspecial = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnCancelarUltimo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnDeletaProdutos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnControleDeEspera = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnMontagemPizza = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFecharConta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.espacoEsquerdoCaixa = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnAlterarQtd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.nvpOperacoes = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.lcBaseMenuOperacoes = New DevExpress.XtraLayout.LayoutControl()
        Me.btnTransferenciaPosicaoMesa = New GwContoles.GwBotoesRodape()
        Me.gwBtnAgrupar = New GwContoles.GwBotoesRodape()
        Me.btnBloquearCartao = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDesbloqueioLancamento = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTransferencia = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDesaGrupar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnControleDeSenha = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTrocoExtra = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPagamentoRetirada = New DevExpress.XtraEditors.SimpleButton()
        Me.btnControleDeRepique = New DevExpress.XtraEditors.SimpleButton()
        Me.btnControleDePendura = New DevExpress.XtraEditors.SimpleButton()
        Me.btnVisualizarCupons = New DevExpress.XtraEditors.SimpleButton()
        Me.lcGrpBaseMenuOperacoes = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnVisualizarCupons = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnControleDePendura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnControleDeRepique = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnPagamentoRetirada = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnTrocoExtra = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnControlarSenha = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnDesagrupar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnTransferencia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnDesbloquearLancamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnBloquearCartao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.espacoEsquerdoOperacoes = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnTransferenciaPosicaoMesa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.nvpUtilitarios = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.lcBaseMenuUtilitarios = New DevExpress.XtraLayout.LayoutControl()
        Me.btnTrocaModulo = New GwContoles.GwBotoesRodape()
        Me.btnConsultaConsumo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMapaConfiguracao = New DevExpress.XtraEditors.SimpleButton()
        Me.btnZeraNumeroTerminal = New DevExpress.XtraEditors.SimpleButton()
        Me.btnZerarSenhaBalcao = New DevExpress.XtraEditors.SimpleButton()
        Me.btnProcuraProduto = New DevExpress.XtraEditors.SimpleButton()
        Me.btnContadorMoeda = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCalculadora = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMenuFiscal = New DevExpress.XtraEditors.SimpleButton()
        Me.lcGrpBaseMenuUtilitarios = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnMenuFiscal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnCalculadora = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnContarMoedas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnConsultarProdutos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnZerarSenha = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnZerarTerminal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnConfiraMapaSalao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnConsumo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.espacoEsquerdoUtilitarios = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.nvpResumo = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.lciBaseMenuResumo = New DevExpress.XtraLayout.LayoutControl()
        Me.btnResumoMesaCartao = New GwContoles.GwBotoesRodape()
        Me.btnResumoMovimentoSalao = New DevExpress.XtraEditors.SimpleButton()
        Me.btnResumoComissoesVendas = New DevExpress.XtraEditors.SimpleButton()
        Me.btnResumoProdutosVendidos = New DevExpress.XtraEditors.SimpleButton()
        Me.lciGrpBaseMenuResumo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnResumoMovimento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnResumoComissoes = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnResumoSalao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciResumoMesaCartao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.nvpTef = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.nvpPortaria = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.lcBaseMenuPortaria = New DevExpress.XtraLayout.LayoutControl()
        Me.btnValidacaoCartao = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPortariaGeraCartao = New DevExpress.XtraEditors.SimpleButton()
        Me.lcGrpBaseMenuPortaria = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnGerarCartaoPortaria = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciValidarCartaoPortaria = New DevExpress.XtraLayout.LayoutControlItem()
        Me.espacoEsquerdoPortaria = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.nvpFechamento = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.lcBaseMenuFechamento = New DevExpress.XtraLayout.LayoutControl()
        Me.btnReimprimirFechamento = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFechamentoCaixa = New DevExpress.XtraEditors.SimpleButton()
        Me.lcGrpBasemenuFechamento = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnFecharCaixa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnReimprimirFechamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.espacoEsquerdoFechamento = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.chkBtnCaixa = New DevExpress.XtraEditors.CheckButton()
        Me.lcBaseGrpRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtn = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNvpBotoesrodape = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkBtnOperacoes = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkBtnUtilitarios = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkBtnResumo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcichkBtnTef = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkBtnPortaria = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkFechamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcBaseCabecalho = New DevExpress.XtraLayout.LayoutControl()
        Me.btnMinimizar = New DevExpress.XtraEditors.SimpleButton()
        Me.pctLogo = New DevExpress.XtraEditors.PictureEdit()
        Me.btnMenuElevado = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFechar = New DevExpress.XtraEditors.SimpleButton()
        Me.lcBaseGrpCabecalho = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnMenuElevado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPctLogo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblVersao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblnomeEmpresa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNumeroCaixa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciServidor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciMesaLancamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciOperador = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciHora = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnMapa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tmrBotaoMapa = New System.Windows.Forms.Timer()
        Me.tmrChecagemSpool = New System.Windows.Forms.Timer()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.pctImagemProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nvpFrameBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nvpFrameBase.SuspendLayout()
        Me.nvpBaseMapaSalao.SuspendLayout()
        CType(Me.lcBaseMapaSalao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseMapaSalao.SuspendLayout()
        CType(Me.pcMapaSalao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMapaSalao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nvpBaseLancamento.SuspendLayout()
        CType(Me.lcBasePageLancamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBasePageLancamento.SuspendLayout()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlObservacao.SuspendLayout()
        CType(Me.cmbObservacoes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCodigoProduto.SuspendLayout()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlQuantidade.SuspendLayout()
        CType(Me.txtQtd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBasePaneLancamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGridProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciObs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciQuantidadeProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciScroll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCodigo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciUnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciValorUnitario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAtendente.SuspendLayout()
        CType(Me.txtCodigoAtendente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTxtPosicao.SuspendLayout()
        CType(Me.txtPosicaoMesa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEntregarNaMesa.SuspendLayout()
        CType(Me.txtEntregarNaMesa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTxtMesa.SuspendLayout()
        CType(Me.txtMesa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSubTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDesconto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAcrescimo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciServico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMesa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEntregarNaMesa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPosicaoMesa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAtendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNvpFrameCentral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPctImagemProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlMesaLancamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvMesaLancamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.nvpFrameMenuRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nvpFrameMenuRodape.SuspendLayout()
        Me.nvpCaixa.SuspendLayout()
        CType(Me.lcBaseMenuCaixa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseMenuCaixa.SuspendLayout()
        CType(Me.lcGrpBaseMenuCaixa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnNovaVenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnDesconto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnQtdPadrao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnAbrirGaveta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnReceber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnEditarProdutoEspecial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnCancelarUltimo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnDeletaProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnControleDeEspera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnMontagemPizza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFecharConta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEsquerdoCaixa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnAlterarQtd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nvpOperacoes.SuspendLayout()
        CType(Me.lcBaseMenuOperacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseMenuOperacoes.SuspendLayout()
        CType(Me.lcGrpBaseMenuOperacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnVisualizarCupons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnControleDePendura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnControleDeRepique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnPagamentoRetirada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnTrocoExtra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnControlarSenha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnDesagrupar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnTransferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnDesbloquearLancamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnBloquearCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEsquerdoOperacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnTransferenciaPosicaoMesa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nvpUtilitarios.SuspendLayout()
        CType(Me.lcBaseMenuUtilitarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseMenuUtilitarios.SuspendLayout()
        CType(Me.lcGrpBaseMenuUtilitarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnMenuFiscal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnCalculadora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnContarMoedas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnConsultarProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnZerarSenha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnZerarTerminal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnConfiraMapaSalao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnConsumo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEsquerdoUtilitarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nvpResumo.SuspendLayout()
        CType(Me.lciBaseMenuResumo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lciBaseMenuResumo.SuspendLayout()
        CType(Me.lciGrpBaseMenuResumo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnResumoMovimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnResumoComissoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnResumoSalao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciResumoMesaCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nvpTef.SuspendLayout()
        Me.nvpPortaria.SuspendLayout()
        CType(Me.lcBaseMenuPortaria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseMenuPortaria.SuspendLayout()
        CType(Me.lcGrpBaseMenuPortaria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnGerarCartaoPortaria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciValidarCartaoPortaria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEsquerdoPortaria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nvpFechamento.SuspendLayout()
        CType(Me.lcBaseMenuFechamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseMenuFechamento.SuspendLayout()
        CType(Me.lcGrpBasemenuFechamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFecharCaixa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnReimprimirFechamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEsquerdoFechamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseGrpRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNvpBotoesrodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkBtnOperacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkBtnUtilitarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkBtnResumo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcichkBtnTef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkBtnPortaria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkFechamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseCabecalho.SuspendLayout()
        CType(Me.pctLogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseGrpCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnMenuElevado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPctLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblVersao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblnomeEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNumeroCaixa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciServidor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMesaLancamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOperador, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciHora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Mesa
        '
        Me.Mesa.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Mesa.FieldName = "Mesa"
        Me.Mesa.Name = "Mesa"
        Me.Mesa.Visible = True
        Me.Mesa.VisibleIndex = 0
        '
        'Modulo
        '
        Me.Modulo.FieldName = "Modulo"
        Me.Modulo.Name = "Modulo"
        Me.Modulo.Visible = True
        Me.Modulo.VisibleIndex = 1
        '
        'imagem
        '
        Me.imagem.FieldName = "imagem"
        Me.imagem.Name = "imagem"
        Me.imagem.Visible = True
        Me.imagem.VisibleIndex = 2
        '
        'tmrHoraAtual
        '
        Me.tmrHoraAtual.Interval = 1000
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.BackColor = System.Drawing.Color.Transparent
        Me.lcBase.Controls.Add(Me.lblTotal)
        Me.lcBase.Controls.Add(Me.lblTotalContador)
        Me.lcBase.Controls.Add(Me.pctImagemProduto)
        Me.lcBase.Controls.Add(Me.nvpFrameBase)
        Me.lcBase.Controls.Add(Me.pnlAtendente)
        Me.lcBase.Controls.Add(Me.pnlTxtPosicao)
        Me.lcBase.Controls.Add(Me.pnlEntregarNaMesa)
        Me.lcBase.Controls.Add(Me.pnlTxtMesa)
        Me.lcBase.Controls.Add(Me.lblServico)
        Me.lcBase.Controls.Add(Me.lblAcrescimo)
        Me.lcBase.Controls.Add(Me.lblDesconto)
        Me.lcBase.Controls.Add(Me.lblSubTotal)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 105)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(839, 155, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1024, 543)
        Me.lcBase.TabIndex = 5
        Me.lcBase.Text = "LayoutControl1"
        '
        'lblTotal
        '
        Me.lblTotal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.lblTotal.Appearance.Font = New System.Drawing.Font("Roboto", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTotal.Appearance.Options.UseBackColor = True
        Me.lblTotal.Appearance.Options.UseFont = True
        Me.lblTotal.Appearance.Options.UseForeColor = True
        Me.lblTotal.Appearance.Options.UseTextOptions = True
        Me.lblTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotal.ImageOptions.Image = My.Resources.Resources.bg_total_exportado_r1_c2
        Me.lblTotal.Location = New System.Drawing.Point(104, 738)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(241, 65)
        Me.lblTotal.TabIndex = 25
        Me.lblTotal.Text = "0,00"
        '
        'lblTotalContador
        '
        Me.lblTotalContador.Appearance.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalContador.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTotalContador.Appearance.Options.UseFont = True
        Me.lblTotalContador.Appearance.Options.UseForeColor = True
        Me.lblTotalContador.ImageOptions.Image = My.Resources.Resources.bg_total_exportado_r1_c1
        Me.lblTotalContador.Location = New System.Drawing.Point(0, 738)
        Me.lblTotalContador.Name = "lblTotalContador"
        Me.lblTotalContador.Size = New System.Drawing.Size(104, 65)
        Me.lblTotalContador.TabIndex = 45
        Me.lblTotalContador.Text = "    Total"
        '
        'pctImagemProduto
        '
        Me.pctImagemProduto.Location = New System.Drawing.Point(22, 25)
        Me.pctImagemProduto.Name = "pctImagemProduto"
        Me.pctImagemProduto.Properties.AllowFocused = False
        Me.pctImagemProduto.Properties.AllowZoomOnMouseWheel = DevExpress.Utils.DefaultBoolean.[False]
        Me.pctImagemProduto.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pctImagemProduto.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.pctImagemProduto.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pctImagemProduto.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.pctImagemProduto.Properties.Appearance.Options.UseBackColor = True
        Me.pctImagemProduto.Properties.Appearance.Options.UseBorderColor = True
        Me.pctImagemProduto.Properties.Appearance.Options.UseFont = True
        Me.pctImagemProduto.Properties.Appearance.Options.UseForeColor = True
        Me.pctImagemProduto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pctImagemProduto.Properties.NullText = "Sem Imagem"
        Me.pctImagemProduto.Properties.ShowMenu = False
        Me.pctImagemProduto.Properties.ShowZoomSubMenu = DevExpress.Utils.DefaultBoolean.[False]
        Me.pctImagemProduto.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.pctImagemProduto.Size = New System.Drawing.Size(300, 252)
        Me.pctImagemProduto.TabIndex = 44
        '
        'nvpFrameBase
        '
        Me.nvpFrameBase.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.nvpFrameBase.Appearance.Options.UseBackColor = True
        Me.nvpFrameBase.Controls.Add(Me.nvpBaseMapaSalao)
        Me.nvpFrameBase.Controls.Add(Me.nvpBaseLancamento)
        Me.nvpFrameBase.Location = New System.Drawing.Point(345, 0)
        Me.nvpFrameBase.Name = "nvpFrameBase"
        Me.nvpFrameBase.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.nvpBaseLancamento, Me.nvpBaseMapaSalao})
        Me.nvpFrameBase.SelectedPage = Me.nvpBaseLancamento
        Me.nvpFrameBase.Size = New System.Drawing.Size(662, 803)
        Me.nvpFrameBase.TabIndex = 43
        Me.nvpFrameBase.Text = "NavigationFrame1"
        Me.nvpFrameBase.TransitionAnimationProperties.FrameInterval = 5000
        '
        'nvpBaseMapaSalao
        '
        Me.nvpBaseMapaSalao.Caption = "nvpBaseMapaSalao"
        Me.nvpBaseMapaSalao.Controls.Add(Me.lcBaseMapaSalao)
        Me.nvpBaseMapaSalao.Name = "nvpBaseMapaSalao"
        Me.nvpBaseMapaSalao.Size = New System.Drawing.Size(662, 803)
        '
        'lcBaseMapaSalao
        '
        Me.lcBaseMapaSalao.AllowCustomization = False
        Me.lcBaseMapaSalao.Controls.Add(Me.pcMapaSalao)
        Me.lcBaseMapaSalao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseMapaSalao.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseMapaSalao.Name = "lcBaseMapaSalao"
        Me.lcBaseMapaSalao.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseMapaSalao.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseMapaSalao.Root = Me.lcGrpBaseMapa
        Me.lcBaseMapaSalao.Size = New System.Drawing.Size(662, 803)
        Me.lcBaseMapaSalao.TabIndex = 34
        Me.lcBaseMapaSalao.Text = "LayoutControl1"
        '
        'pcMapaSalao
        '
        Me.pcMapaSalao.Appearance.BackColor = System.Drawing.Color.White
        Me.pcMapaSalao.Appearance.Options.UseBackColor = True
        Me.pcMapaSalao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcMapaSalao.Location = New System.Drawing.Point(0, 0)
        Me.pcMapaSalao.Margin = New System.Windows.Forms.Padding(0)
        Me.pcMapaSalao.Name = "pcMapaSalao"
        Me.pcMapaSalao.Size = New System.Drawing.Size(662, 803)
        Me.pcMapaSalao.TabIndex = 33
        Me.pcMapaSalao.Visible = False
        '
        'lcGrpBaseMapa
        '
        Me.lcGrpBaseMapa.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseMapa.GroupBordersVisible = False
        Me.lcGrpBaseMapa.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciMapaSalao})
        Me.lcGrpBaseMapa.Name = "lcGrpBaseMapa"
        Me.lcGrpBaseMapa.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcGrpBaseMapa.Size = New System.Drawing.Size(662, 803)
        Me.lcGrpBaseMapa.TextVisible = False
        '
        'lciMapaSalao
        '
        Me.lciMapaSalao.Control = Me.pcMapaSalao
        Me.lciMapaSalao.Location = New System.Drawing.Point(0, 0)
        Me.lciMapaSalao.Name = "lciMapaSalao"
        Me.lciMapaSalao.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciMapaSalao.Size = New System.Drawing.Size(662, 803)
        Me.lciMapaSalao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciMapaSalao.TextVisible = False
        '
        'nvpBaseLancamento
        '
        Me.nvpBaseLancamento.Caption = "nvpBaseLancamento"
        Me.nvpBaseLancamento.Controls.Add(Me.lcBasePageLancamento)
        Me.nvpBaseLancamento.Name = "nvpBaseLancamento"
        Me.nvpBaseLancamento.Size = New System.Drawing.Size(662, 803)
        '
        'lcBasePageLancamento
        '
        Me.lcBasePageLancamento.BackColor = System.Drawing.Color.Transparent
        Me.lcBasePageLancamento.Controls.Add(Me.grdControlProdutos)
        Me.lcBasePageLancamento.Controls.Add(Me.vsbBarra)
        Me.lcBasePageLancamento.Controls.Add(Me.pnlObservacao)
        Me.lcBasePageLancamento.Controls.Add(Me.pnlCodigoProduto)
        Me.lcBasePageLancamento.Controls.Add(Me.pnlQuantidade)
        Me.lcBasePageLancamento.Controls.Add(Me.lblUnidade)
        Me.lcBasePageLancamento.Controls.Add(Me.lblValorUnitario)
        Me.lcBasePageLancamento.Controls.Add(Me.lblDescricaoProduto)
        Me.lcBasePageLancamento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBasePageLancamento.Location = New System.Drawing.Point(0, 0)
        Me.lcBasePageLancamento.Name = "lcBasePageLancamento"
        Me.lcBasePageLancamento.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1167, 270, 650, 400)
        Me.lcBasePageLancamento.Root = Me.lcGrpBasePaneLancamento
        Me.lcBasePageLancamento.Size = New System.Drawing.Size(662, 803)
        Me.lcBasePageLancamento.TabIndex = 0
        Me.lcBasePageLancamento.Text = "LayoutControl1"
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdControlProdutos.Location = New System.Drawing.Point(0, 141)
        Me.grdControlProdutos.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.grdControlProdutos.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdControlProdutos.MainView = Me.grdViewProdutos
        Me.grdControlProdutos.Margin = New System.Windows.Forms.Padding(0)
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(645, 662)
        Me.grdControlProdutos.TabIndex = 11
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutos})
        '
        'grdViewProdutos
        '
        Me.grdViewProdutos.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.grdViewProdutos.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.grdViewProdutos.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewProdutos.Appearance.FocusedRow.Options.UseForeColor = True
        Me.grdViewProdutos.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.grdViewProdutos.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.Transparent
        Me.grdViewProdutos.Appearance.HeaderPanel.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutos.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.White
        Me.grdViewProdutos.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.grdViewProdutos.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.grdViewProdutos.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewProdutos.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewProdutos.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.grdViewProdutos.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewProdutos.Appearance.Preview.BackColor = System.Drawing.Color.Black
        Me.grdViewProdutos.Appearance.Preview.Options.UseBackColor = True
        Me.grdViewProdutos.Appearance.Row.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutos.Appearance.Row.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.grdViewProdutos.Appearance.Row.Options.UseFont = True
        Me.grdViewProdutos.Appearance.Row.Options.UseForeColor = True
        Me.grdViewProdutos.Appearance.Row.Options.UseTextOptions = True
        Me.grdViewProdutos.Appearance.Row.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewProdutos.Appearance.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.grdViewProdutos.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.grdViewProdutos.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.grdViewProdutos.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewProdutos.Appearance.SelectedRow.Options.UseForeColor = True
        Me.grdViewProdutos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewProdutos.ColumnPanelRowHeight = 45
        Me.grdViewProdutos.FixedLineWidth = 1
        Me.grdViewProdutos.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.grdViewProdutos.GridControl = Me.grdControlProdutos
        Me.grdViewProdutos.Name = "grdViewProdutos"
        Me.grdViewProdutos.OptionsCustomization.AllowColumnMoving = False
        Me.grdViewProdutos.OptionsCustomization.AllowGroup = False
        Me.grdViewProdutos.OptionsFind.AllowFindPanel = False
        Me.grdViewProdutos.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.grdViewProdutos.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewProdutos.OptionsView.ShowGroupPanel = False
        Me.grdViewProdutos.OptionsView.ShowGroupPanelColumnsAsSingleRow = True
        Me.grdViewProdutos.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewProdutos.OptionsView.ShowIndicator = False
        Me.grdViewProdutos.OptionsView.ShowPreviewRowLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewProdutos.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewProdutos.PaintStyleName = "Web"
        Me.grdViewProdutos.RowHeight = 45
        '
        'vsbBarra
        '
        Me.vsbBarra.Location = New System.Drawing.Point(645, 191)
        Me.vsbBarra.MaximumSize = New System.Drawing.Size(17, 0)
        Me.vsbBarra.MinimumSize = New System.Drawing.Size(17, 0)
        Me.vsbBarra.Name = "vsbBarra"
        Me.vsbBarra.ScrollBarAutoSize = True
        Me.vsbBarra.Size = New System.Drawing.Size(17, 612)
        Me.vsbBarra.TabIndex = 42
        '
        'pnlObservacao
        '
        Me.pnlObservacao.BackColor = System.Drawing.Color.Transparent
        Me.pnlObservacao.Controls.Add(Me.cmbObservacoes)
        Me.pnlObservacao.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlObservacao.ForeColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.pnlObservacao.Location = New System.Drawing.Point(346, 33)
        Me.pnlObservacao.MaximumSize = New System.Drawing.Size(0, 50)
        Me.pnlObservacao.MinimumSize = New System.Drawing.Size(0, 50)
        Me.pnlObservacao.Name = "pnlObservacao"
        Me.pnlObservacao.Size = New System.Drawing.Size(296, 50)
        Me.pnlObservacao.TabIndex = 41
        '
        'cmbObservacoes
        '
        Me.cmbObservacoes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbObservacoes.Location = New System.Drawing.Point(1, 1)
        Me.cmbObservacoes.Name = "cmbObservacoes"
        Me.cmbObservacoes.Properties.AllowMultiSelect = True
        Me.cmbObservacoes.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbObservacoes.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(159, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.cmbObservacoes.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbObservacoes.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.cmbObservacoes.Properties.Appearance.Options.UseBackColor = True
        Me.cmbObservacoes.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbObservacoes.Properties.Appearance.Options.UseFont = True
        Me.cmbObservacoes.Properties.Appearance.Options.UseForeColor = True
        Me.cmbObservacoes.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.cmbObservacoes.Properties.AppearanceDisabled.BorderColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.cmbObservacoes.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.cmbObservacoes.Properties.AppearanceDisabled.Options.UseBorderColor = True
        Me.cmbObservacoes.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.cmbObservacoes.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.cmbObservacoes.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbObservacoes.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbObservacoes.Properties.AutoHeight = False
        Me.cmbObservacoes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbObservacoes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbObservacoes.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
    End Sub
End Class
