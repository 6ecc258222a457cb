Partial Class frm_cadastro_produto
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_produto))
        Me.tlColunaCodigoOperador = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tlColunaNomeOperador = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tlColunaDataOperacao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tlColunaLog = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.btnOdenarProduto = New DevExpress.XtraBars.BarButtonItem()
        Me.btnObrigatorios = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAdicionais = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPizzaMontagem = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCombo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBarAdicionais = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBarObrigatorios = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBarPizza = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBarMontagem = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExportacaoBalanca = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAdicionarColunas = New DevExpress.XtraBars.BarButtonItem()
        Me.barEditCadastroProdutos = New DevExpress.XtraBars.BarEditItem()
        Me.pgbCadastroProdutos = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.btnCardapioDigital = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCardapioSetor = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDuplicar = New DevExpress.XtraBars.BarButtonItem()
        Me.rbnPgOperacoes = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.grpBtnNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnOrdenarProduto = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnExportacaoBalanca = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnExcluir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnAdicionarColunas = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnPgEspeciais = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.pnlCampos = New DevExpress.XtraEditors.PanelControl()
        Me.lcBasePnlCampos = New DevExpress.XtraLayout.LayoutControl()
        Me.cgrpCtrlDadosDoProduto = New DevExpress.XtraEditors.GroupControl()
        Me.lcBaseGrpDadosProduto = New DevExpress.XtraLayout.LayoutControl()
        Me.chkDesativado = New DevExpress.XtraEditors.CheckEdit()
        Me.chkObservacao = New DevExpress.XtraEditors.CheckEdit()
        Me.btnAdicionaObservacao = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbGrupoObservacao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtTempoDePreparo = New DevExpress.XtraEditors.TextEdit()
        Me.chkProdutoBalanca = New DevExpress.XtraEditors.CheckEdit()
        Me.btnExcluirFoto = New DevExpress.XtraEditors.SimpleButton()
        Me.txtGrupoProduto = New DevExpress.XtraEditors.TextEdit()
        Me.btnCamera = New DevExpress.XtraEditors.SimpleButton()
        Me.chkEcommerce = New DevExpress.XtraEditors.CheckEdit()
        Me.btnAbrirCaminhoFoto = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCodigoProduto = New DevExpress.XtraEditors.TextEdit()
        Me.chkCobrarServico = New DevExpress.XtraEditors.CheckEdit()
        Me.pctImagemProduto = New DevExpress.XtraEditors.PictureEdit()
        Me.btnAdicionarSetorImpressao = New DevExpress.XtraEditors.SimpleButton()
        Me.chkServico = New DevExpress.XtraEditors.CheckEdit()
        Me.txtDescricaoProduto = New DevExpress.XtraEditors.TextEdit()
        Me.chkProducao = New DevExpress.XtraEditors.CheckEdit()
        Me.txtPrecoProduto = New DevExpress.XtraEditors.TextEdit()
        Me.chkEstoque = New DevExpress.XtraEditors.CheckEdit()
        Me.btnAdicionarUnidadeVenda = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbSetorImpressao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtCodigoBarrasProduto = New DevExpress.XtraEditors.TextEdit()
        Me.cmbUnidadeDeVenda = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnGrupoSubgrupo = New DevExpress.XtraEditors.SimpleButton()
        Me.txtSubgrupoProduto = New DevExpress.XtraEditors.TextEdit()
        Me.lcGrpBaseGrpDadosProduto = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtCodigoProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDescricaoProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtPrecoProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPctImagemProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtCodigoReferencia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTempoDePreparo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtGrupoProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnGrupoSubgrupo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtSubgrupoProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbSetorImpressao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnAdicionarSetorImpressao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbUnidadeVenda = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnAdicionarUnidadeVenda = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnAdicionarGrupoObservacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciComboGrupoDeObservacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciChkProdutoBalanca = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkObservacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDesativado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabCadastroProdutos = New DevExpress.XtraBars.Navigation.TabPane()
        Me.tabHistorico = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.lcBaseHistorico = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlHistorico = New DevExpress.XtraGrid.GridControl()
        Me.tlViewHistorico = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.lcBaseGrpHistorico = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGrdHistorico = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabEspeciais = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.grpEspeciais = New DevExpress.XtraEditors.GroupControl()
        Me.lcBaseGrpEspeciais = New DevExpress.XtraLayout.LayoutControl()
        Me.cmbObrigatorios = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkPizza = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbAdicionais = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkCombo = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbMontagem = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcGrpBaseGrpEspeciais = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbGrupoMontagem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbAdicionais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbGrupoObrigatorios = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabIpi = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.grpCtrlIpi = New DevExpress.XtraEditors.GroupControl()
        Me.lcBaseGrpIpi = New DevExpress.XtraLayout.LayoutControl()
        Me.txtCodigoBeneficioFiscal = New DevExpress.XtraEditors.TextEdit()
        Me.txtCnpjFabricanteMercadoriaIpi = New DevExpress.XtraEditors.TextEdit()
        Me.cmbIndicadorEscalaRelevanteIpi = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCategoriaIpi = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtCodigoEnquadramentoLegal = New DevExpress.XtraEditors.TextEdit()
        Me.txtQuantidadeSeloControleIpi = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoSeloDeControleIpi = New DevExpress.XtraEditors.TextEdit()
        Me.txtCnpjProdutorIpi = New DevExpress.XtraEditors.TextEdit()
        Me.txtClasseEnquadramentoIpi = New DevExpress.XtraEditors.TextEdit()
        Me.lcGrpBaseGrpTabDadosFiscaisIpi = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTxtClasseEnquadramentoIpi = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciTxtCodigoSeloDeControle = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciIndicadorEscalaRelevante = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtCodigoBeneficioFiscal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtCnpjProdutorIpi = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtQuantidadeSeloControle = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtCnpjFabricante = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtCodigoEnquadramentoLegal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbCategoriaIpi = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabEcf = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.grpCtrlDadosFiscaisEcf = New DevExpress.XtraEditors.GroupControl()
        Me.lcBaseGrpDadosFiscaisEcf = New DevExpress.XtraLayout.LayoutControl()
        Me.cmbIpttEcf = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbIatEcf = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtAliquotaEcf = New DevExpress.XtraEditors.TextEdit()
        Me.cmbTributoEcf = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcGrpBaseGrpDadosFiscaisEcf = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCmbTributoDadosFiscaisEcf = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtAliquota = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbIatEcf = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbIpttEcf = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabNfceSat = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.cgrpCtrlDadosFiscaisNfceSat = New DevExpress.XtraEditors.GroupControl()
        Me.lcBaseGrpDadosFiscaisNfceSat = New DevExpress.XtraLayout.LayoutControl()
        Me.btnAdicionarCest = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAdicionarNcm = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAdicionarCfop = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAdicionarGrupoFiscal = New DevExpress.XtraEditors.SimpleButton()
        Me.txtTextoFiscal = New DevExpress.XtraEditors.TextEdit()
        Me.cmbOrigemDaMercadoria = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCodigoCest = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtCodigoNcm = New DevExpress.XtraEditors.TextEdit()
        Me.cmbCfopNfceSat = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbGrupoFiscalNfceSat = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcGrpBaseGrpDadosFiscaisNfceSat = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCmbGrupoFiscalNfceSat = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtNcmNfceSat = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbOrigemDaMercadoriaNfceSat = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtTextoFiscalNfceSat = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbCfopNfceSat = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbCodigoCestNfceSat = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnAdicionarGrupoFiscal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnAdicionarCfop = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnAdicionarNcm = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnAdicionarCest = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabBalanca = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.grpBalanca = New DevExpress.XtraEditors.GroupControl()
        Me.lcBaseGrpBalança = New DevExpress.XtraLayout.LayoutControl()
        Me.memReceitaInfoExtra = New DevExpress.XtraEditors.MemoEdit()
        Me.txtDiasVencimento = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoEtiqueta = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoDepartamento = New DevExpress.XtraEditors.TextEdit()
        Me.lcgrpBaseGrpBalanca = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTxtCodigoDepartamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtDiasVencimento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtCodigoEtiqueta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMemReceitaInfoExtra = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabNfe = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.grpNfe = New DevExpress.XtraEditors.GroupControl()
        Me.lcBaseGrpNfe = New DevExpress.XtraLayout.LayoutControl()
        Me.cmbGrupoFiscalNfe = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtCodigoEan = New DevExpress.XtraEditors.TextEdit()
        Me.lcGrpBaseGrpNfe = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciCmbGrupoFiscalNfe = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtCodigoEan = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabEcommerce = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.lcBaseEcommerce = New DevExpress.XtraLayout.LayoutControl()
        Me.txtEcommerceDescritivo = New DevExpress.XtraEditors.MemoEdit()
        Me.txtEcommerceDescricao = New DevExpress.XtraEditors.TextEdit()
        Me.txtEcommercePrecoVenda = New DevExpress.XtraEditors.TextEdit()
        Me.lcgGrupoEcommerce = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciPrecoVendaApp = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciDescricaoEcommerce = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDescritivoEcommerce = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabHappyHour = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.lcBaseHappyHour = New DevExpress.XtraLayout.LayoutControl()
        Me.btnAdicionarHappy = New DevExpress.XtraEditors.SimpleButton()
        Me.cboHappyHour = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTituloHappyHour = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnHappy = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcGrpBasePnlCampos = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpCtrlPesquisar = New DevExpress.XtraEditors.GroupControl()
        Me.lcBasePerquisaProduto = New DevExpress.XtraLayout.LayoutControl()
        Me.btnBuscarProduto = New DevExpress.XtraEditors.SimpleButton()
        Me.txtdDescricaoPesquisa = New DevExpress.XtraEditors.TextEdit()
        Me.cmbCriterioPesquisa = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcGrpBasePesquisaProduto = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCmbCriterioPesquisa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtDescricaoBusca = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnBuscarProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblDescricao = New DevExpress.XtraEditors.LabelControl()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lcGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblDescricao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciGrpCtrlPesquisaProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdProdutos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pgbCadastroProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.pnlCampos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCampos.SuspendLayout()
        CType(Me.lcBasePnlCampos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBasePnlCampos.SuspendLayout()
        CType(Me.cgrpCtrlDadosDoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cgrpCtrlDadosDoProduto.SuspendLayout()
        CType(Me.lcBaseGrpDadosProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseGrpDadosProduto.SuspendLayout()
        CType(Me.chkDesativado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGrupoObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTempoDePreparo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkProdutoBalanca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrupoProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEcommerce.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCobrarServico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctImagemProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkServico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkProducao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrecoProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEstoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSetorImpressao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoBarrasProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUnidadeDeVenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubgrupoProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseGrpDadosProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCodigoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDescricaoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtPrecoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPctImagemProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCodigoReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTempoDePreparo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtGrupoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnGrupoSubgrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtSubgrupoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbSetorImpressao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnAdicionarSetorImpressao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbUnidadeVenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnAdicionarUnidadeVenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnAdicionarGrupoObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciComboGrupoDeObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkProdutoBalanca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDesativado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabCadastroProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCadastroProdutos.SuspendLayout()
        Me.tabHistorico.SuspendLayout()
        CType(Me.lcBaseHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseHistorico.SuspendLayout()
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlViewHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseGrpHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEspeciais.SuspendLayout()
        CType(Me.grpEspeciais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEspeciais.SuspendLayout()
        CType(Me.lcBaseGrpEspeciais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseGrpEspeciais.SuspendLayout()
        CType(Me.cmbObrigatorios.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPizza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAdicionais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMontagem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseGrpEspeciais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbGrupoMontagem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbGrupoObrigatorios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabIpi.SuspendLayout()
        CType(Me.grpCtrlIpi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCtrlIpi.SuspendLayout()
        CType(Me.lcBaseGrpIpi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseGrpIpi.SuspendLayout()
        CType(Me.txtCodigoBeneficioFiscal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCnpjFabricanteMercadoriaIpi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIndicadorEscalaRelevanteIpi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCategoriaIpi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoEnquadramentoLegal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantidadeSeloControleIpi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoSeloDeControleIpi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCnpjProdutorIpi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClasseEnquadramentoIpi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseGrpTabDadosFiscaisIpi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtClasseEnquadramentoIpi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCodigoSeloDeControle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciIndicadorEscalaRelevante, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCodigoBeneficioFiscal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCnpjProdutorIpi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtQuantidadeSeloControle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCnpjFabricante, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCodigoEnquadramentoLegal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbCategoriaIpi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEcf.SuspendLayout()
        CType(Me.grpCtrlDadosFiscaisEcf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCtrlDadosFiscaisEcf.SuspendLayout()
        CType(Me.lcBaseGrpDadosFiscaisEcf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseGrpDadosFiscaisEcf.SuspendLayout()
        CType(Me.cmbIpttEcf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIatEcf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAliquotaEcf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTributoEcf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseGrpDadosFiscaisEcf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbTributoDadosFiscaisEcf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtAliquota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbIatEcf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbIpttEcf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabNfceSat.SuspendLayout()
        CType(Me.cgrpCtrlDadosFiscaisNfceSat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cgrpCtrlDadosFiscaisNfceSat.SuspendLayout()
        CType(Me.lcBaseGrpDadosFiscaisNfceSat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseGrpDadosFiscaisNfceSat.SuspendLayout()
        CType(Me.txtTextoFiscal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOrigemDaMercadoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCodigoCest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoNcm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfopNfceSat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGrupoFiscalNfceSat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseGrpDadosFiscaisNfceSat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbGrupoFiscalNfceSat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtNcmNfceSat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbOrigemDaMercadoriaNfceSat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtTextoFiscalNfceSat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbCfopNfceSat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbCodigoCestNfceSat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnAdicionarGrupoFiscal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnAdicionarCfop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnAdicionarNcm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnAdicionarCest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBalanca.SuspendLayout()
        CType(Me.grpBalanca, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBalanca.SuspendLayout()
        CType(Me.lcBaseGrpBalança, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseGrpBalança.SuspendLayout()
        CType(Me.memReceitaInfoExtra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiasVencimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoEtiqueta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoDepartamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgrpBaseGrpBalanca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCodigoDepartamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtDiasVencimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCodigoEtiqueta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMemReceitaInfoExtra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabNfe.SuspendLayout()
        CType(Me.grpNfe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpNfe.SuspendLayout()
        CType(Me.lcBaseGrpNfe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseGrpNfe.SuspendLayout()
        CType(Me.cmbGrupoFiscalNfe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoEan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseGrpNfe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbGrupoFiscalNfe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCodigoEan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEcommerce.SuspendLayout()
        CType(Me.lcBaseEcommerce, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseEcommerce.SuspendLayout()
        CType(Me.txtEcommerceDescritivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEcommerceDescricao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEcommercePrecoVenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgGrupoEcommerce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPrecoVendaApp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDescricaoEcommerce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDescritivoEcommerce, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabHappyHour.SuspendLayout()
        CType(Me.lcBaseHappyHour, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseHappyHour.SuspendLayout()
        CType(Me.cboHappyHour.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTituloHappyHour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnHappy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBasePnlCampos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCtrlPesquisar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCtrlPesquisar.SuspendLayout()
        CType(Me.lcBasePerquisaProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBasePerquisaProduto.SuspendLayout()
        CType(Me.txtdDescricaoPesquisa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCriterioPesquisa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBasePesquisaProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbCriterioPesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtDescricaoBusca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnBuscarProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblDescricao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrpCtrlPesquisaProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'tlColunaCodigoOperador
        Me.tlColunaCodigoOperador.Caption = "Código Operador"
        Me.tlColunaCodigoOperador.FieldName = "codigo_operador"
        Me.tlColunaCodigoOperador.Name = "tlColunaCodigoOperador"
        Me.tlColunaCodigoOperador.OptionsColumn.ShowCaption = True
        Me.tlColunaCodigoOperador.Visible = True
        Me.tlColunaCodigoOperador.VisibleIndex = 1
        'tlColunaNomeOperador
        Me.tlColunaNomeOperador.Caption = "Nome"
        Me.tlColunaNomeOperador.FieldName = "nome_operador"
        Me.tlColunaNomeOperador.Name = "tlColunaNomeOperador"
        Me.tlColunaNomeOperador.OptionsColumn.ShowCaption = True
        Me.tlColunaNomeOperador.Visible = True
        Me.tlColunaNomeOperador.VisibleIndex = 0
        'tlColunaDataOperacao
        Me.tlColunaDataOperacao.Caption = "Data"
        Me.tlColunaDataOperacao.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.tlColunaDataOperacao.FieldName = "datahora"
        Me.tlColunaDataOperacao.Name = "tlColunaDataOperacao"
        Me.tlColunaDataOperacao.OptionsColumn.ShowCaption = True
        Me.tlColunaDataOperacao.Visible = True
        Me.tlColunaDataOperacao.VisibleIndex = 2
        'tlColunaLog
        Me.tlColunaLog.AppearanceCell.Options.UseTextOptions = True
        Me.tlColunaLog.AppearanceCell.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.tlColunaLog.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tlColunaLog.Caption = "Ocorrência"
        Me.tlColunaLog.FieldName = "log"
        Me.tlColunaLog.Name = "tlColunaLog"
        Me.tlColunaLog.Visible = True
        Me.tlColunaLog.VisibleIndex = 3
        'RibbonControl1
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.btnVoltar, Me.lblEmpresa, Me.btnOdenarProduto, Me.btnObrigatorios, Me.btnAdicionais, Me.btnPizzaMontagem, Me.btnCombo, Me.BarButtonItem1, Me.btnBarAdicionais, Me.btnBarObrigatorios, Me.btnBarPizza, Me.btnBarMontagem, Me.btnExportacaoBalanca, Me.BarButtonItem2, Me.btnAdicionarColunas, Me.barEditCadastroProdutos, Me.btnCardapioDigital, Me.btnCardapioSetor, Me.btnDuplicar})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 24
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rbnPgOperacoes, Me.rbnPgEspeciais})
        Me.RibbonControl1.QuickToolbarItemLinks.Add(Me.btnBarObrigatorios)
        Me.RibbonControl1.QuickToolbarItemLinks.Add(Me.btnBarAdicionais)
        Me.RibbonControl1.QuickToolbarItemLinks.Add(Me.btnBarPizza)
        Me.RibbonControl1.QuickToolbarItemLinks.Add(Me.btnBarMontagem)
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.pgbCadastroProdutos})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowQatLocationSelector = False
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 98)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        'btnNovo
        Me.btnNovo.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btnNovo.Id = 1
        Me.btnNovo.ImageOptions.LargeImage = My.Resources.Resources._new
        Me.btnNovo.Name = "btnNovo"
        'btnGravar
        Me.btnGravar.Caption = "Inserir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGravar.Id = 2
        Me.btnGravar.ImageOptions.LargeImage = My.Resources.Resources.save
        Me.btnGravar.Name = "btnGravar"
        'btnExcluir
        Me.btnExcluir.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        Me.btnExcluir.Id = 3
        Me.btnExcluir.ImageOptions.LargeImage = My.Resources.Resources.excluir
        Me.btnExcluir.Name = "btnExcluir"
        'btnVoltar
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Id = 4
        Me.btnVoltar.ImageOptions.LargeImage = My.Resources.Resources.voltar
        Me.btnVoltar.Name = "btnVoltar"
        'lblEmpresa
        Me.lblEmpresa.Id = 5
        Me.lblEmpresa.ImageOptions.Image = CType(resources.GetObject("lblEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        'btnOdenarProduto
        Me.btnOdenarProduto.Caption = "Ordenação" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btnOdenarProduto.Id = 6
        Me.btnOdenarProduto.ImageOptions.LargeImage = My.Resources.Resources.grupoOrdenacao_32
        Me.btnOdenarProduto.Name = "btnOdenarProduto"
        'btnObrigatorios
        Me.btnObrigatorios.Caption = "Obrigatórios (F8)"
        Me.btnObrigatorios.Id = 7
        Me.btnObrigatorios.ImageOptions.LargeImage = My.Resources.Resources.obrigatorio_32
        Me.btnObrigatorios.Name = "btnObrigatorios"
        'btnAdicionais
        Me.btnAdicionais.Caption = "Adicionais (F9)"
        Me.btnAdicionais.Id = 8
        Me.btnAdicionais.ImageOptions.LargeImage = My.Resources.Resources.opcional_32
        Me.btnAdicionais.Name = "btnAdicionais"
        'btnPizzaMontagem
        Me.btnPizzaMontagem.Caption = "Pizza Montagem (F11)"
        Me.btnPizzaMontagem.Id = 9
        Me.btnPizzaMontagem.ImageOptions.LargeImage = My.Resources.Resources.especiais_32
        Me.btnPizzaMontagem.Name = "btnPizzaMontagem"
        'btnCombo
        Me.btnCombo.Caption = "Combo Montagem (F12)"
        Me.btnCombo.Id = 10
        Me.btnCombo.ImageOptions.LargeImage = My.Resources.Resources.combo_32
        Me.btnCombo.Name = "btnCombo"
        'BarButtonItem1
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 12
        Me.BarButtonItem1.Name = "BarButtonItem1"
        'btnBarAdicionais
        Me.btnBarAdicionais.Caption = "Adicionais (F9)"
        Me.btnBarAdicionais.Id = 13
        Me.btnBarAdicionais.ImageOptions.Image = My.Resources.Resources.opcional_32
        Me.btnBarAdicionais.ImageOptions.LargeImage = My.Resources.Resources.opcional_32
        Me.btnBarAdicionais.Name = "btnBarAdicionais"
        'btnBarObrigatorios
        Me.btnBarObrigatorios.Caption = "Obrigatórios (F8)"
        Me.btnBarObrigatorios.Id = 14
        Me.btnBarObrigatorios.ImageOptions.Image = My.Resources.Resources.obrigatorio_32
        Me.btnBarObrigatorios.Name = "btnBarObrigatorios"
        'btnBarPizza
        Me.btnBarPizza.Caption = "Pizza Montagem (F11)"
        Me.btnBarPizza.Id = 15
        Me.btnBarPizza.ImageOptions.Image = My.Resources.Resources.especiais_16
        Me.btnBarPizza.Name = "btnBarPizza"
        'btnBarMontagem
        Me.btnBarMontagem.Caption = "Combo Montagem (F12)"
        Me.btnBarMontagem.Id = 16
        Me.btnBarMontagem.ImageOptions.Image = My.Resources.Resources.combo_32
        Me.btnBarMontagem.Name = "btnBarMontagem"
        'btnExportacaoBalanca
        Me.btnExportacaoBalanca.Caption = "Exportar Produtos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Balança"
        Me.btnExportacaoBalanca.Id = 17
        Me.btnExportacaoBalanca.ImageOptions.LargeImage = My.Resources.Resources.balanca_dourada_32
        Me.btnExportacaoBalanca.Name = "btnExportacaoBalanca"
        'BarButtonItem2
        Me.BarButtonItem2.Caption = "Configurar Campos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Alteracao"
        Me.BarButtonItem2.Id = 18
        Me.BarButtonItem2.ImageOptions.Image = My.Resources.Resources.viewsetting_16x16
        Me.BarButtonItem2.ImageOptions.LargeImage = My.Resources.Resources.viewsetting_32x32
        Me.BarButtonItem2.Name = "BarButtonItem2"
        'btnAdicionarColunas
        Me.btnAdicionarColunas.Caption = "Personalizar Colunas"
        Me.btnAdicionarColunas.Id = 19
        Me.btnAdicionarColunas.ImageOptions.Image = My.Resources.Resources.contentarrangeincolums_16x16
        Me.btnAdicionarColunas.ImageOptions.LargeImage = My.Resources.Resources.contentarrangeincolums_32x32
        Me.btnAdicionarColunas.Name = "btnAdicionarColunas"
        'barEditCadastroProdutos
        Me.barEditCadastroProdutos.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barEditCadastroProdutos.Caption = "Realizando Operação Aguarde..."
        Me.barEditCadastroProdutos.Edit = Me.pgbCadastroProdutos
        Me.barEditCadastroProdutos.Id = 20
        Me.barEditCadastroProdutos.Name = "barEditCadastroProdutos"
        Me.barEditCadastroProdutos.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        'pgbCadastroProdutos
        Me.pgbCadastroProdutos.Name = "pgbCadastroProdutos"
        'btnCardapioDigital
        Me.btnCardapioDigital.Caption = "Cardápio Digital" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Subgrupo Principal"
        Me.btnCardapioDigital.Id = 21
        Me.btnCardapioDigital.ImageOptions.Image = CType(resources.GetObject("btnCardapioDigital.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCardapioDigital.ImageOptions.LargeImage = CType(resources.GetObject("btnCardapioDigital.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnCardapioDigital.Name = "btnCardapioDigital"
        'btnCardapioSetor
        Me.btnCardapioSetor.Caption = "Cardápio" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Por Setor"
        Me.btnCardapioSetor.Id = 22
        Me.btnCardapioSetor.ImageOptions.LargeImage = My.Resources.Resources.documentos_32x32
        Me.btnCardapioSetor.Name = "btnCardapioSetor"
        'btnDuplicar
        Me.btnDuplicar.Caption = "Duplicar Produto(F4)"
        Me.btnDuplicar.Id = 23
        Me.btnDuplicar.ImageOptions.Image = CType(resources.GetObject("btnDuplicar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDuplicar.ImageOptions.LargeImage = CType(resources.GetObject("btnDuplicar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDuplicar.Name = "btnDuplicar"
        'rbnPgOperacoes
        Me.rbnPgOperacoes.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.grpBtnNovo, Me.grpBtnGravar, Me.grpBtnOrdenarProduto, Me.grpBtnExportacaoBalanca, Me.RibbonPageGroup5, Me.grpBtnExcluir, Me.grpBtnAdicionarColunas, Me.grpBtnVoltar})
        Me.rbnPgOperacoes.Name = "rbnPgOperacoes"
        Me.rbnPgOperacoes.Text = "Operações"
        'grpBtnNovo
        Me.grpBtnNovo.AllowTextClipping = False
        Me.grpBtnNovo.ItemLinks.Add(Me.btnNovo)
        Me.grpBtnNovo.Name = "grpBtnNovo"
        Me.grpBtnNovo.ShowCaptionButton = False
        'grpBtnGravar
        Me.grpBtnGravar.AllowTextClipping = False
        Me.grpBtnGravar.ItemLinks.Add(Me.btnGravar)
        Me.grpBtnGravar.Name = "grpBtnGravar"
        Me.grpBtnGravar.ShowCaptionButton = False
        'grpBtnOrdenarProduto
        Me.grpBtnOrdenarProduto.AllowTextClipping = False
        Me.grpBtnOrdenarProduto.ItemLinks.Add(Me.btnOdenarProduto)
        Me.grpBtnOrdenarProduto.Name = "grpBtnOrdenarProduto"
        Me.grpBtnOrdenarProduto.ShowCaptionButton = False
        'grpBtnExportacaoBalanca
        Me.grpBtnExportacaoBalanca.AllowTextClipping = False
        Me.grpBtnExportacaoBalanca.ItemLinks.Add(Me.btnExportacaoBalanca)
        Me.grpBtnExportacaoBalanca.Name = "grpBtnExportacaoBalanca"
        Me.grpBtnExportacaoBalanca.ShowCaptionButton = False
        'RibbonPageGroup5
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnCardapioDigital)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnCardapioSetor)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.Text = "RibbonPageGroup5"
        'grpBtnExcluir
        Me.grpBtnExcluir.AllowTextClipping = False
        Me.grpBtnExcluir.ItemLinks.Add(Me.btnExcluir)
        Me.grpBtnExcluir.Name = "grpBtnExcluir"
        Me.grpBtnExcluir.ShowCaptionButton = False
        'grpBtnAdicionarColunas
        Me.grpBtnAdicionarColunas.AllowTextClipping = False
        Me.grpBtnAdicionarColunas.ItemLinks.Add(Me.btnAdicionarColunas)
        Me.grpBtnAdicionarColunas.Name = "grpBtnAdicionarColunas"
        Me.grpBtnAdicionarColunas.ShowCaptionButton = False
        'grpBtnVoltar
        Me.grpBtnVoltar.AllowTextClipping = False
        Me.grpBtnVoltar.ItemLinks.Add(Me.btnVoltar)
        Me.grpBtnVoltar.Name = "grpBtnVoltar"
        Me.grpBtnVoltar.ShowCaptionButton = False
        'rbnPgEspeciais
        Me.rbnPgEspeciais.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4})
        Me.rbnPgEspeciais.Name = "rbnPgEspeciais"
        Me.rbnPgEspeciais.Text = "Especiais"
        'RibbonPageGroup1
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnObrigatorios)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        'RibbonPageGroup2
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnAdicionais)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        'RibbonPageGroup3
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnPizzaMontagem)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
