Imports DevExpress.Utils
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout

Partial Class frm_delivery
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.lblTabelaPreco = New DevExpress.XtraEditors.LabelControl()
        Me.txtAnotacao = New DevExpress.XtraEditors.TextEdit()
        Me.lblOperador = New DevExpress.XtraEditors.LabelControl()
        Me.lblHora = New DevExpress.XtraEditors.LabelControl()
        Me.lblServidor = New DevExpress.XtraEditors.LabelControl()
        Me.lblCaixa = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlObservacao = New System.Windows.Forms.Panel()
        Me.cboObservacao = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.pnlQuantidade = New System.Windows.Forms.Panel()
        Me.txtQtd = New DevExpress.XtraEditors.TextEdit()
        Me.pnlCodigo = New System.Windows.Forms.Panel()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.pnlTaxa = New System.Windows.Forms.Panel()
        Me.txtTaxa = New DevExpress.XtraEditors.TextEdit()
        Me.pnlTelefone = New System.Windows.Forms.Panel()
        Me.txtTelefone = New DevExpress.XtraEditors.TextEdit()
        Me.pnlDdd = New System.Windows.Forms.Panel()
        Me.txtDdd = New DevExpress.XtraEditors.TextEdit()
        Me.lblNumeroControle = New DevExpress.XtraEditors.LabelControl()
        Me.grdControlHistoricoPedido = New DevExpress.XtraGrid.GridControl()
        Me.grdViewHistoricoPedido = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblCpf = New DevExpress.XtraEditors.LabelControl()
        Me.lblTaxa = New DevExpress.XtraEditors.LabelControl()
        Me.lblDesconto = New DevExpress.XtraEditors.LabelControl()
        Me.lblAcrescimo = New DevExpress.XtraEditors.LabelControl()
        Me.lblSubTotal = New DevExpress.XtraEditors.LabelControl()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblUnidade = New DevExpress.XtraEditors.LabelControl()
        Me.lblValorUnitario = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescricao = New DevExpress.XtraEditors.LabelControl()
        Me.grdControlHistoricoProdutos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewHistoricoProdutos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblEndereco = New DevExpress.XtraEditors.LabelControl()
        Me.lblNome = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblSaldoFidelidade = New DevExpress.XtraEditors.LabelControl()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciHistoricoPedido = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciProdutos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDescricao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciValorUnitario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciUnidade = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCodigo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciQuantidade = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciObservacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSubTotal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAcrescimo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDesconto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTaxaTotal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTotal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciNumeroControle = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDdd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTelefone = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNome = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCpf = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEndereco = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTaxa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciHistoricoPedidoAgrupados = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciLblCaixa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblServidor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblHora = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblOperador = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAnotacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciTabelaPreco = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSaldoFidelidade = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseCabecalho = New DevExpress.XtraLayout.LayoutControl()
        Me.btnMinimizar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFechar = New DevExpress.XtraEditors.SimpleButton()
        Me.lblVersao = New DevExpress.XtraEditors.LabelControl()
        Me.btnMenuElevado = New DevExpress.XtraEditors.SimpleButton()
        Me.pctLogo = New DevExpress.XtraEditors.PictureEdit()
        Me.lblTitulo = New DevExpress.XtraEditors.LabelControl()
        Me.lcBaseGrpCabecalho = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciLblTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnMenuElevado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPctLogo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblVersão = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnMinimizar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.chkBtnFuncoes = New DevExpress.XtraEditors.CheckButton()
        Me.chkBtnCaixa = New DevExpress.XtraEditors.CheckButton()
        Me.chkBtnOperacoes = New DevExpress.XtraEditors.CheckButton()
        Me.NvpFrameMenuRodape = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.nvpOperacoes = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.lcBaseMenuOperacoes = New DevExpress.XtraLayout.LayoutControl()
        Me.btnEditarCliente = New GwVendas.GwBotaoMenuPreto()
        Me.btnPizza = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPendura = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAdicionarCliente = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReceber = New DevExpress.XtraEditors.SimpleButton()
        Me.btnObservacoes = New DevExpress.XtraEditors.SimpleButton()
        Me.btnConsultarProdutos = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPedidos = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancelarUltimo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDisconto = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExpedicao = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFinalizarPedido = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNovaVenda = New DevExpress.XtraEditors.SimpleButton()
        Me.lcBaseGrpMenuOperacoes = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnNovaVenda = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFinalizarPedido = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnExpedicao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnDisconto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnCancelarUltimo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnPedidos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnConsultarProdutos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnObservacoes = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnReceber = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnAdicionarCliente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnPendura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnPizza = New DevExpress.XtraLayout.LayoutControlItem()
        Me.espacoEsqueroOperacoes = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnEditarCliente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.nvpCaixa = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.lcBaseNvpCaixa = New DevExpress.XtraLayout.LayoutControl()
        Me.btnResumoDeMovimento = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAlterarQtd = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSelecaoDeModulos = New GwContoles.GwBotoesRodape()
        Me.btnComissoes = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCalculadora = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnReimprimirFechamento = New DevExpress.XtraEditors.SimpleButton()
        Me.btnControlarRepique = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPagamentoRetirada = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFecharCaixa = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnZerarNumeroControle = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTrocoExtra = New DevExpress.XtraEditors.SimpleButton()
        Me.btnVisualizarCupons = New DevExpress.XtraEditors.SimpleButton()
        Me.lcBaseGrpNvpCaixa = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnVisualizarCupons = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnTrocoExtra = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnZerarNumeroControle = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFecharCaixa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnPagamentoRetirada = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnControlarRepique = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnReimprimirFechamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnCalculadora = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnComissoes = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.espacoEsquerdoCaixa = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnSelecaoModulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnResumoMovimento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.nvpFuncoes = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.lcBaseNvpFuncoes = New DevExpress.XtraLayout.LayoutControl()
        Me.btnAbrirGaveta = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRepetirPedido = New DevExpress.XtraEditors.SimpleButton()
        Me.btnHistoricoBina = New DevExpress.XtraEditors.SimpleButton()
        Me.btnProcurarCliente = New DevExpress.XtraEditors.SimpleButton()
        Me.lcBaseGrpNvpFuncoes = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnProcurarCliente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnHistoricoBina = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnRepetirPedido = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnAbrirGaveta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.espacoEsquerdoFuncoes = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcBaseGrpRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciNvpMenuRodape = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnChkOperacoes = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkBtnCaixa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkBtnFuncoes = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.tmrHoraSistema = New System.Windows.Forms.Timer(Me.components)
        Me.tmrChecagem = New System.Windows.Forms.Timer(Me.components)
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.txtAnotacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlObservacao.SuspendLayout()
        CType(Me.cboObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlQuantidade.SuspendLayout()
        CType(Me.txtQtd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCodigo.SuspendLayout()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTaxa.SuspendLayout()
        CType(Me.txtTaxa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTelefone.SuspendLayout()
        CType(Me.txtTelefone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDdd.SuspendLayout()
        CType(Me.txtDdd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlHistoricoPedido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewHistoricoPedido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlHistoricoProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewHistoricoProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciHistoricoPedido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDescricao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciValorUnitario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciUnidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCodigo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciQuantidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSubTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAcrescimo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDesconto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTaxaTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNumeroControle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTelefone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCpf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEndereco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTaxa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciHistoricoPedidoAgrupados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblCaixa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblServidor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblHora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblOperador, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAnotacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTabelaPreco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSaldoFidelidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseCabecalho.SuspendLayout()
        CType(Me.pctLogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseGrpCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnMenuElevado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPctLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblVersão, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnMinimizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.NvpFrameMenuRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NvpFrameMenuRodape.SuspendLayout()
        Me.nvpOperacoes.SuspendLayout()
        CType(Me.lcBaseMenuOperacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseMenuOperacoes.SuspendLayout()
        CType(Me.lcBaseGrpMenuOperacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnNovaVenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFinalizarPedido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnExpedicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnDisconto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnCancelarUltimo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnConsultarProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnObservacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnReceber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnAdicionarCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnPendura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnPizza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEsqueroOperacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnEditarCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nvpCaixa.SuspendLayout()
        CType(Me.lcBaseNvpCaixa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseNvpCaixa.SuspendLayout()
        CType(Me.lcBaseGrpNvpCaixa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnVisualizarCupons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnTrocoExtra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnZerarNumeroControle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFecharCaixa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnPagamentoRetirada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnControlarRepique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnReimprimirFechamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnCalculadora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnComissoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEsquerdoCaixa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnSelecaoModulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnResumoMovimento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nvpFuncoes.SuspendLayout()
        CType(Me.lcBaseNvpFuncoes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseNvpFuncoes.SuspendLayout()
        CType(Me.lcBaseGrpNvpFuncoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnProcurarCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnHistoricoBina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnRepetirPedido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnAbrirGaveta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEsquerdoFuncoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseGrpRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNvpMenuRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnChkOperacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkBtnCaixa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkBtnFuncoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.lblTabelaPreco)
        Me.lcBase.Controls.Add(Me.txtAnotacao)
        Me.lcBase.Controls.Add(Me.lblOperador)
        Me.lcBase.Controls.Add(Me.lblHora)
        Me.lcBase.Controls.Add(Me.lblServidor)
        Me.lcBase.Controls.Add(Me.lblCaixa)
        Me.lcBase.Controls.Add(Me.LabelControl1)
        Me.lcBase.Controls.Add(Me.pnlObservacao)
        Me.lcBase.Controls.Add(Me.pnlQuantidade)
        Me.lcBase.Controls.Add(Me.pnlCodigo)
        Me.lcBase.Controls.Add(Me.pnlTaxa)
        Me.lcBase.Controls.Add(Me.pnlTelefone)
        Me.lcBase.Controls.Add(Me.pnlDdd)
        Me.lcBase.Controls.Add(Me.lblNumeroControle)
        Me.lcBase.Controls.Add(Me.grdControlHistoricoPedido)
        Me.lcBase.Controls.Add(Me.lblCpf)
        Me.lcBase.Controls.Add(Me.lblTaxa)
        Me.lcBase.Controls.Add(Me.lblDesconto)
        Me.lcBase.Controls.Add(Me.lblAcrescimo)
        Me.lcBase.Controls.Add(Me.lblSubTotal)
        Me.lcBase.Controls.Add(Me.grdControlProdutos)
        Me.lcBase.Controls.Add(Me.lblUnidade)
        Me.lcBase.Controls.Add(Me.lblValorUnitario)
        Me.lcBase.Controls.Add(Me.lblDescricao)
        Me.lcBase.Controls.Add(Me.grdControlHistoricoProdutos)
        Me.lcBase.Controls.Add(Me.lblEndereco)
        Me.lcBase.Controls.Add(Me.lblNome)
        Me.lcBase.Controls.Add(Me.lblTotal)
        Me.lcBase.Controls.Add(Me.lblSaldoFidelidade)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1063, 454, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1130, 568)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'lblTabelaPreco
        '
        Me.lblTabelaPreco.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lblTabelaPreco.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTabelaPreco.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTabelaPreco.Appearance.Options.UseBackColor = True
        Me.lblTabelaPreco.Appearance.Options.UseFont = True
        Me.lblTabelaPreco.Appearance.Options.UseForeColor = True
        Me.lblTabelaPreco.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.lblTabelaPreco.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.tasklist_16x16
        Me.lblTabelaPreco.Location = New System.Drawing.Point(519, 0)
        Me.lblTabelaPreco.Name = "lblTabelaPreco"
        Me.lblTabelaPreco.Size = New System.Drawing.Size(80, 25)
        Me.lblTabelaPreco.TabIndex = 37
        '
        'txtAnotacao
        '
        Me.txtAnotacao.Location = New System.Drawing.Point(456, 177)
        Me.txtAnotacao.Name = "txtAnotacao"
        Me.txtAnotacao.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtAnotacao.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.txtAnotacao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnotacao.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.txtAnotacao.Properties.Appearance.Options.UseBackColor = True
        Me.txtAnotacao.Properties.Appearance.Options.UseBorderColor = True
        Me.txtAnotacao.Properties.Appearance.Options.UseFont = True
        Me.txtAnotacao.Properties.Appearance.Options.UseForeColor = True
        Me.txtAnotacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtAnotacao.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.txtAnotacao.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnotacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAnotacao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtAnotacao.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtAnotacao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtAnotacao.Properties.MaxLength = 99
        Me.txtAnotacao.Size = New System.Drawing.Size(641, 26)
        Me.txtAnotacao.TabIndex = 36
        '
        'lblOperador
        '
        Me.lblOperador.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lblOperador.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperador.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblOperador.Appearance.Options.UseBackColor = True
        Me.lblOperador.Appearance.Options.UseFont = True
        Me.lblOperador.Appearance.Options.UseForeColor = True
        Me.lblOperador.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblOperador.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblOperador.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.OperadorPadrao16x16
        Me.lblOperador.Location = New System.Drawing.Point(939, 0)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(174, 25)
        Me.lblOperador.TabIndex = 35
        Me.lblOperador.Text = "Operador"
        '
        'lblHora
        '
        Me.lblHora.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lblHora.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHora.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHora.Appearance.Options.UseBackColor = True
        Me.lblHora.Appearance.Options.UseFont = True
        Me.lblHora.Appearance.Options.UseForeColor = True
        Me.lblHora.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblHora.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblHora.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.HoraPadrao16x16
        Me.lblHora.Location = New System.Drawing.Point(795, 0)
        Me.lblHora.Name = "lblHora"
        Me.lblHora.Size = New System.Drawing.Size(144, 25)
        Me.lblHora.TabIndex = 34
        Me.lblHora.Text = "hora"
        '
        'lblServidor
        '
        Me.lblServidor.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lblServidor.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServidor.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblServidor.Appearance.Options.UseBackColor = True
        Me.lblServidor.Appearance.Options.UseFont = True
        Me.lblServidor.Appearance.Options.UseForeColor = True
        Me.lblServidor.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblServidor.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblServidor.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ServidorPadrao16x16
        Me.lblServidor.Location = New System.Drawing.Point(663, 0)
        Me.lblServidor.Name = "lblServidor"
        Me.lblServidor.Size = New System.Drawing.Size(132, 25)
        Me.lblServidor.TabIndex = 33
        Me.lblServidor.Text = "Servidor"
        '
        'lblCaixa
        '
        Me.lblCaixa.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lblCaixa.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaixa.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblCaixa.Appearance.Options.UseBackColor = True
        Me.lblCaixa.Appearance.Options.UseFont = True
        Me.lblCaixa.Appearance.Options.UseForeColor = True
        Me.lblCaixa.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblCaixa.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblCaixa.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.CaixaPadrao16x16
        Me.lblCaixa.Location = New System.Drawing.Point(599, 0)
        Me.lblCaixa.Name = "lblCaixa"
        Me.lblCaixa.Size = New System.Drawing.Size(64, 25)
        Me.lblCaixa.TabIndex = 32
        Me.lblCaixa.Text = "Caixa"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl1.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.bg_total_exportado_r1_c1
        Me.LabelControl1.Location = New System.Drawing.Point(0, 565)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelControl1.MaximumSize = New System.Drawing.Size(104, 65)
        Me.LabelControl1.MinimumSize = New System.Drawing.Size(104, 65)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(104, 65)
        Me.LabelControl1.TabIndex = 31
        Me.LabelControl1.Text = "    Total"
        '
        'pnlObservacao
        '
        Me.pnlObservacao.Controls.Add(Me.cboObservacao)
        Me.pnlObservacao.Location = New System.Drawing.Point(585, 232)
        Me.pnlObservacao.Name = "pnlObservacao"
        Me.pnlObservacao.Size = New System.Drawing.Size(503, 45)
        Me.pnlObservacao.TabIndex = 30
        '
        'cboObservacao
        '
        Me.cboObservacao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboObservacao.Location = New System.Drawing.Point(1, 1)
        Me.cboObservacao.Name = "cboObservacao"
        Me.cboObservacao.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.cboObservacao.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboObservacao.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.cboObservacao.Properties.Appearance.Options.UseBorderColor = True
        Me.cboObservacao.Properties.Appearance.Options.UseFont = True
        Me.cboObservacao.Properties.Appearance.Options.UseForeColor = True
        Me.cboObservacao.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.cboObservacao.Properties.AppearanceDisabled.BorderColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.cboObservacao.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.cboObservacao.Properties.AppearanceDisabled.Options.UseBorderColor = True
        Me.cboObservacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.cboObservacao.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.cboObservacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboObservacao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cboObservacao.Properties.AutoHeight = False
        Me.cboObservacao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cboObservacao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cboObservacao.Properties.PopupFormMinSize = New System.Drawing.Size(0, 150)
        Me.cboObservacao.Properties.PopupFormSize = New System.Drawing.Size(0, 150)
        Me.cboObservacao.Properties.PopupSizeable = False
        Me.cboObservacao.Properties.PopupWidthMode = CType(1, DevExpress.XtraEditors.PopupWidthMode)
        Me.cboObservacao.Properties.SelectAllItemVisible = False
        Me.cboObservacao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cboObservacao.Size = New System.Drawing.Size(501, 43)
        Me.cboObservacao.TabIndex = 0
        '
        'pnlQuantidade
        '
        Me.pnlQuantidade.Controls.Add(Me.txtQtd)
        Me.pnlQuantidade.Location = New System.Drawing.Point(451, 232)
        Me.pnlQuantidade.Name = "pnlQuantidade"
        Me.pnlQuantidade.Size = New System.Drawing.Size(130, 45)
        Me.pnlQuantidade.TabIndex = 29
        '
        'txtQtd
        '
        Me.txtQtd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtQtd.Location = New System.Drawing.Point(1, 1)
        Me.txtQtd.Name = "txtQtd"
        Me.txtQtd.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtQtd.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.txtQtd.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtd.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtQtd.Properties.Appearance.Options.UseBackColor = True
        Me.txtQtd.Properties.Appearance.Options.UseBorderColor = True
        Me.txtQtd.Properties.Appearance.Options.UseFont = True
        Me.txtQtd.Properties.Appearance.Options.UseForeColor = True
        Me.txtQtd.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQtd.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtQtd.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.txtQtd.Properties.AppearanceDisabled.BorderColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtQtd.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtQtd.Properties.AppearanceDisabled.Options.UseBorderColor = True
        Me.txtQtd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtQtd.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.txtQtd.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQtd.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtQtd.Properties.AutoHeight = False
        Me.txtQtd.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtQtd.Size = New System.Drawing.Size(128, 43)
        Me.txtQtd.TabIndex = 11
        '
        'pnlCodigo
        '
        Me.pnlCodigo.Controls.Add(Me.txtCodigo)
        Me.pnlCodigo.Location = New System.Drawing.Point(347, 232)
        Me.pnlCodigo.Name = "pnlCodigo"
        Me.pnlCodigo.Size = New System.Drawing.Size(100, 45)
        Me.pnlCodigo.TabIndex = 28
        '
        'txtCodigo
        '
        Me.txtCodigo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCodigo.Location = New System.Drawing.Point(1, 1)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtCodigo.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtCodigo.Properties.Appearance.Options.UseBackColor = True
        Me.txtCodigo.Properties.Appearance.Options.UseBorderColor = True
        Me.txtCodigo.Properties.Appearance.Options.UseFont = True
        Me.txtCodigo.Properties.Appearance.Options.UseForeColor = True
        Me.txtCodigo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodigo.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtCodigo.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.txtCodigo.Properties.AppearanceDisabled.BorderColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtCodigo.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtCodigo.Properties.AppearanceDisabled.Options.UseBorderColor = True
        Me.txtCodigo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtCodigo.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.txtCodigo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigo.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtCodigo.Properties.AutoHeight = False
        Me.txtCodigo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtCodigo.Size = New System.Drawing.Size(98, 43)
        Me.txtCodigo.TabIndex = 10
        '
        'pnlTaxa
        '
        Me.pnlTaxa.Controls.Add(Me.txtTaxa)
        Me.pnlTaxa.Location = New System.Drawing.Point(240, 65)
        Me.pnlTaxa.Name = "pnlTaxa"
        Me.pnlTaxa.Size = New System.Drawing.Size(80, 50)
        Me.pnlTaxa.TabIndex = 27
        '
        'txtTaxa
        '
        Me.txtTaxa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTaxa.Location = New System.Drawing.Point(1, 1)
        Me.txtTaxa.Name = "txtTaxa"
        Me.txtTaxa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtTaxa.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.txtTaxa.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxa.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtTaxa.Properties.Appearance.Options.UseBackColor = True
        Me.txtTaxa.Properties.Appearance.Options.UseBorderColor = True
        Me.txtTaxa.Properties.Appearance.Options.UseFont = True
        Me.txtTaxa.Properties.Appearance.Options.UseForeColor = True
        Me.txtTaxa.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTaxa.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtTaxa.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.txtTaxa.Properties.AppearanceDisabled.BorderColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtTaxa.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtTaxa.Properties.AppearanceDisabled.Options.UseBorderColor = True
        Me.txtTaxa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtTaxa.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.txtTaxa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTaxa.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtTaxa.Properties.AutoHeight = False
        Me.txtTaxa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtTaxa.Size = New System.Drawing.Size(78, 48)
        Me.txtTaxa.TabIndex = 7
        '
        'pnlTelefone
        '
        Me.pnlTelefone.Controls.Add(Me.txtTelefone)
        Me.pnlTelefone.Location = New System.Drawing.Point(79, 65)
        Me.pnlTelefone.Name = "pnlTelefone"
        Me.pnlTelefone.Size = New System.Drawing.Size(157, 50)
        Me.pnlTelefone.TabIndex = 26
        '
        'txtTelefone
        '
        Me.txtTelefone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTelefone.EditValue = ""
        Me.txtTelefone.Location = New System.Drawing.Point(1, 1)
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtTelefone.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.txtTelefone.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtTelefone.Properties.Appearance.Options.UseBackColor = True
        Me.txtTelefone.Properties.Appearance.Options.UseBorderColor = True
        Me.txtTelefone.Properties.Appearance.Options.UseFont = True
        Me.txtTelefone.Properties.Appearance.Options.UseForeColor = True
        Me.txtTelefone.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTelefone.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtTelefone.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.txtTelefone.Properties.AppearanceDisabled.BorderColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtTelefone.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtTelefone.Properties.AppearanceDisabled.Options.UseBorderColor = True
        Me.txtTelefone.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
