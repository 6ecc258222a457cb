Partial Class frm_clientes_cadastro_novo
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_clientes_cadastro_novo))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSair = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.btnPesquisaCliente = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.grpBtnNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnExcluir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnPesquisaCliente = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnSair = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.tecladoAlfaNumerico = New Teclados.Alfanumerico()
        Me.tabPnlCadastroClientes = New DevExpress.XtraTab.XtraTabControl()
        Me.tabCadastroRapido = New DevExpress.XtraTab.XtraTabPage()
        Me.lcBaseTabDadosPrincipais = New DevExpress.XtraLayout.LayoutControl()
        Me.grpCtrlDadosGerais = New DevExpress.XtraEditors.GroupControl()
        Me.lcBaseDadosGerais = New DevExpress.XtraLayout.LayoutControl()
        Me.chkClienteFidelidade = New DevExpress.XtraEditors.CheckEdit()
        Me.btnNfc = New DevExpress.XtraEditors.SimpleButton()
        Me.chkEnderecoAtivo = New DevExpress.XtraEditors.CheckEdit()
        Me.txtValorTaxa = New DevExpress.XtraEditors.TextEdit()
        Me.txtRedeSocialContato = New DevExpress.XtraEditors.TextEdit()
        Me.cmbTipoContato = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbEstado = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtCodigoMunicipio = New DevExpress.XtraEditors.TextEdit()
        Me.btnCep = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCodigoEndereco = New DevExpress.XtraEditors.TextEdit()
        Me.cmbRegiao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtCidade = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmailContato = New DevExpress.XtraEditors.TextEdit()
        Me.txtBairro = New DevExpress.XtraEditors.TextEdit()
        Me.lblBiometria = New System.Windows.Forms.Label()
        Me.txtRamalContato = New DevExpress.XtraEditors.TextEdit()
        Me.txtComplemento = New DevExpress.XtraEditors.TextEdit()
        Me.txtReferencia = New DevExpress.XtraEditors.TextEdit()
        Me.btnBiometria = New DevExpress.XtraEditors.SimpleButton()
        Me.txtTelefoneContato = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumero = New DevExpress.XtraEditors.TextEdit()
        Me.dtPckAniversario = New DevExpress.XtraEditors.DateEdit()
        Me.txtEndereco = New DevExpress.XtraEditors.TextEdit()
        Me.txtDddContato = New DevExpress.XtraEditors.TextEdit()
        Me.btnRemoverFoto = New DevExpress.XtraEditors.SimpleButton()
        Me.txtNomeContato = New DevExpress.XtraEditors.TextEdit()
        Me.txtCep = New DevExpress.XtraEditors.TextEdit()
        Me.btnWebCam = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAdicionarFoto = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbTitulo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.pctEditFotoCliente = New DevExpress.XtraEditors.PictureEdit()
        Me.chkConsumidorFinal = New DevExpress.XtraEditors.CheckEdit()
        Me.txtInscricaoEstadualSt = New DevExpress.XtraEditors.TextEdit()
        Me.txtInscricaoMunicipal = New DevExpress.XtraEditors.TextEdit()
        Me.cmbIndicadorIE = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtInscricaoEstadual = New DevExpress.XtraEditors.TextEdit()
        Me.txtCpf = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumeroIdentificacao = New DevExpress.XtraEditors.TextEdit()
        Me.chkDesabilitado = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbPessoa = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtRazao = New DevExpress.XtraEditors.TextEdit()
        Me.txtNome = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.btnSaldo = New DevExpress.XtraEditors.SimpleButton()
        Me.lcBaseGrpDadosGerais = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTxtCodigo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtNome = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtRazao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbPessoa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkDesabilitado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtNumeroIdentificacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtCpfCnpj = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtInscricaoEstadual = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbIndicadorIE = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtInscricaoMunicipal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtinscricaoEstadualSt = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkConsumidorFinal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciPctEditfotoCliente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnAdicionarFoto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnWebCam = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnExcluirFoto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDtPckAniversario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnBiometria = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblBiometria = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciCmbTipoContato = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtNomeContato = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtDddContato = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtTelefoneContato = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtRamalContato = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtEmailContato = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtRedeSocial = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtCep = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnCep = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtEndereco = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtCodigoEndereco = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtNumero = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtBairro = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtCidade = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbRegiao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtCodigoMunicipio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbEstado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtReferencia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtComplemento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciValorTaxa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkEndercoAtivo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNfc = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFidelidadeCheck = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSaldoFidelidade = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcGrpBaseDadosPrincipais = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabCadastroContatos = New DevExpress.XtraTab.XtraTabPage()
        Me.lcBaseTabContatosAdicionais = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlContatosAdicionais = New DevExpress.XtraGrid.GridControl()
        Me.grdViewContatosAdicionais = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grpCtrlContatosAdicionais = New DevExpress.XtraEditors.GroupControl()
        Me.lcBaseGrpCtrlContatosAdicionais = New DevExpress.XtraLayout.LayoutControl()
        Me.btnLimparCamposContatosAdicionais = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbTipoContatosAdicionais = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtRedeSocialContatosAdicionais = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmailContatosAdicionais = New DevExpress.XtraEditors.TextEdit()
        Me.txtRamalContatosAdicionais = New DevExpress.XtraEditors.TextEdit()
        Me.txtTelefoneContatosAdicionais = New DevExpress.XtraEditors.TextEdit()
        Me.txtDddContatosAdicionais = New DevExpress.XtraEditors.TextEdit()
        Me.txtNomeContatosAdicionais = New DevExpress.XtraEditors.TextEdit()
        Me.lcgrpBaseGrpCtrlContatosAdicionais = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTxtNomeContatosAdicionais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtDddContatosAdicionais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtTelefoneContatosAdicionais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtRamalContatosAdicionais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtEmailContatosAdicionais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtRedeSocialContatosAdicionais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbTipoContatosAdicionais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnLimparCamposContatosAdicionais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseGrpTabContatosAdicionais = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdContatosAdicionais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabCadastroEnderecos = New DevExpress.XtraTab.XtraTabPage()
        Me.lcBaseTabenderecosAdicionais = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlEnderecosAdicionais = New DevExpress.XtraGrid.GridControl()
        Me.grdViewEnderecosAdicionais = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grpCtrlEnderecosAdicionais = New DevExpress.XtraEditors.GroupControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtTaxaEnderecosAdicionais = New DevExpress.XtraEditors.TextEdit()
        Me.chkEnderecoAtivoAdicional = New DevExpress.XtraEditors.CheckEdit()
        Me.txtCodigoEnderecosAdicionais = New DevExpress.XtraEditors.TextEdit()
        Me.btnBuscarCepEnderecosAdicionais = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLimparCamposEnderecosAdicionais = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCodigoMunicipioEnderecosAdicionais = New DevExpress.XtraEditors.TextEdit()
        Me.cmbEstadoEnderecosAdicionais = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtCidadeEnderecosAdicionais = New DevExpress.XtraEditors.TextEdit()
        Me.txtBairroEnderecosAdicionais = New DevExpress.XtraEditors.TextEdit()
        Me.cmbRegiaoEnderecosAdicionais = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtReferenciaEnderecosAdiconais = New DevExpress.XtraEditors.TextEdit()
        Me.txtComplementosEnderecosAdiconais = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumeroEnderecosAdicionais = New DevExpress.XtraEditors.TextEdit()
        Me.txtEnderecosAdicionais = New DevExpress.XtraEditors.TextEdit()
        Me.txtCepEnderecosAdicionais = New DevExpress.XtraEditors.TextEdit()
        Me.lcGrpBaseGrpCtrlEnderecosAdicionais = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTxtCepEnderecosAdicionais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtBairroEnderecosAdicionais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnBuscarCepEnderecosAdicionais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtnumeroEnderecosAdicionais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtReferenciaEnderecosAdiconais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtComplementoEnderecosAdicionais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtCidadeEnderecosAdicionais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbRegiaoEnderecosAdicionais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtCodigoMunicipioEnderecosAdicionais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbEstadoEnderecosAdicionais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnLimparCamposEnderecosAdiconais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtCodigoEnderecosAdicionais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkAtivoEnderecosAdicionais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtTaxaEnderecosAdiconais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtEnderecosAdicionais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcGrpBaseTabEnderecosAdicionais = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGrpCtrlEnderecosAdicionais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdEnderecosAdicionais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabGruposPenduras = New DevExpress.XtraTab.XtraTabPage()
        Me.lcBaseGrupoPenduras = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlGrupoPendura = New DevExpress.XtraGrid.GridControl()
        Me.grdViewGrupoPendura = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnGravarGrupoPendura = New DevExpress.XtraEditors.SimpleButton()
        Me.txtLimiteGrupoPendura = New DevExpress.XtraEditors.TextEdit()
        Me.txtGrupoPendura = New DevExpress.XtraEditors.TextEdit()
        Me.lcgGrupoPenduras = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnGravarGrupoPendura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabLimitePendura = New DevExpress.XtraTab.XtraTabPage()
        Me.lcBaseLimitePendura = New DevExpress.XtraLayout.LayoutControl()
        Me.lblLimitePendura = New DevExpress.XtraEditors.LabelControl()
        Me.cboGruposPenduras = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnProcuraEmpresa = New DevExpress.XtraEditors.SimpleButton()
        Me.lblFantasiaEmpresa = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoEmpresa = New DevExpress.XtraEditors.TextEdit()
        Me.txtLimitePessoal = New DevExpress.XtraEditors.TextEdit()
        Me.lcgLimitePendura = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciLimitePessoal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcgGrupoPenduraEmpresa = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnProcuraClientePendura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCodigoEmpresa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrupoPendura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLimiteGrupoPendura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTeclado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTabPnlCadastroClientes = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.tabPnlCadastroClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPnlCadastroClientes.SuspendLayout()
        Me.tabCadastroRapido.SuspendLayout()
        CType(Me.lcBaseTabDadosPrincipais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseTabDadosPrincipais.SuspendLayout()
        CType(Me.grpCtrlDadosGerais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCtrlDadosGerais.SuspendLayout()
        CType(Me.lcBaseDadosGerais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseDadosGerais.SuspendLayout()
        CType(Me.chkClienteFidelidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEnderecoAtivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorTaxa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRedeSocialContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTipoContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEstado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoMunicipio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoEndereco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRegiao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBairro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRamalContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComplemento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReferencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefoneContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtPckAniversario.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtPckAniversario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndereco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDddContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomeContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTitulo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctEditFotoCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkConsumidorFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInscricaoEstadualSt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInscricaoMunicipal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIndicadorIE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInscricaoEstadual.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCpf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroIdentificacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDesabilitado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPessoa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRazao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseGrpDadosGerais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCodigo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtNome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtRazao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbPessoa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkDesabilitado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtNumeroIdentificacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCpfCnpj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtInscricaoEstadual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbIndicadorIE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtInscricaoMunicipal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtinscricaoEstadualSt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkConsumidorFinal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPctEditfotoCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnAdicionarFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnWebCam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnExcluirFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDtPckAniversario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnBiometria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblBiometria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbTipoContato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtNomeContato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtDddContato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtTelefoneContato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtRamalContato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtEmailContato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtRedeSocial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnCep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtEndereco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCodigoEndereco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtNumero, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtBairro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbRegiao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCodigoMunicipio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbEstado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtComplemento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciValorTaxa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkEndercoAtivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNfc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFidelidadeCheck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSaldoFidelidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseDadosPrincipais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCadastroContatos.SuspendLayout()
        CType(Me.lcBaseTabContatosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseTabContatosAdicionais.SuspendLayout()
        CType(Me.grdControlContatosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewContatosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCtrlContatosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCtrlContatosAdicionais.SuspendLayout()
        CType(Me.lcBaseGrpCtrlContatosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseGrpCtrlContatosAdicionais.SuspendLayout()
        CType(Me.cmbTipoContatosAdicionais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRedeSocialContatosAdicionais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailContatosAdicionais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRamalContatosAdicionais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefoneContatosAdicionais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDddContatosAdicionais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomeContatosAdicionais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgrpBaseGrpCtrlContatosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtNomeContatosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtDddContatosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtTelefoneContatosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtRamalContatosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtEmailContatosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtRedeSocialContatosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbTipoContatosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnLimparCamposContatosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseGrpTabContatosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdContatosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCadastroEnderecos.SuspendLayout()
        CType(Me.lcBaseTabenderecosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseTabenderecosAdicionais.SuspendLayout()
        CType(Me.grdControlEnderecosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewEnderecosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCtrlEnderecosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCtrlEnderecosAdicionais.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtTaxaEnderecosAdicionais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEnderecoAtivoAdicional.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoEnderecosAdicionais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoMunicipioEnderecosAdicionais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEstadoEnderecosAdicionais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCidadeEnderecosAdicionais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBairroEnderecosAdicionais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRegiaoEnderecosAdicionais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReferenciaEnderecosAdiconais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComplementosEnderecosAdiconais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroEnderecosAdicionais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEnderecosAdicionais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCepEnderecosAdicionais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseGrpCtrlEnderecosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCepEnderecosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtBairroEnderecosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnBuscarCepEnderecosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtnumeroEnderecosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtReferenciaEnderecosAdiconais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtComplementoEnderecosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCidadeEnderecosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbRegiaoEnderecosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCodigoMunicipioEnderecosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbEstadoEnderecosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnLimparCamposEnderecosAdiconais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCodigoEnderecosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkAtivoEnderecosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtTaxaEnderecosAdiconais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtEnderecosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseTabEnderecosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrpCtrlEnderecosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdEnderecosAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabGruposPenduras.SuspendLayout()
        CType(Me.lcBaseGrupoPenduras, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseGrupoPenduras.SuspendLayout()
        CType(Me.grdControlGrupoPendura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewGrupoPendura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLimiteGrupoPendura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrupoPendura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgGrupoPenduras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnGravarGrupoPendura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabLimitePendura.SuspendLayout()
        CType(Me.lcBaseLimitePendura, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseLimitePendura.SuspendLayout()
        CType(Me.cboGruposPenduras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLimitePessoal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgLimitePendura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLimitePessoal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgGrupoPenduraEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnProcuraClientePendura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCodigoEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrupoPendura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLimiteGrupoPendura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTabPnlCadastroClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.btnSair, Me.lblEmpresa, Me.btnPesquisaCliente})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 7
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.ShowQatLocationSelector = False
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 77)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btnNovo.Id = 1
        Me.btnNovo.ImageOptions.LargeImage = My.Resources.Resources._new
        Me.btnNovo.Name = "btnNovo"
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Inserir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGravar.Id = 2
        Me.btnGravar.ImageOptions.LargeImage = My.Resources.Resources.save
        Me.btnGravar.Name = "btnGravar"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir Cliente" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        Me.btnExcluir.Id = 3
        Me.btnExcluir.ImageOptions.LargeImage = My.Resources.Resources.excluir
        Me.btnExcluir.LargeWidth = 90
        Me.btnExcluir.Name = "btnExcluir"
        '
        'btnSair
        '
        Me.btnSair.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnSair.Id = 4
        Me.btnSair.ImageOptions.LargeImage = My.Resources.Resources.voltar
        Me.btnSair.Name = "btnSair"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Id = 5
        Me.lblEmpresa.ImageOptions.Image = CType(resources.GetObject("lblEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.lblEmpresa.ImageOptions.LargeImage = CType(resources.GetObject("lblEmpresa.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        '
        'btnPesquisaCliente
        '
        Me.btnPesquisaCliente.Caption = "Pesquisar Cliente" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btnPesquisaCliente.Id = 6
        Me.btnPesquisaCliente.ImageOptions.Image = CType(resources.GetObject("btnPesquisaCliente.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPesquisaCliente.ImageOptions.LargeImage = CType(resources.GetObject("btnPesquisaCliente.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnPesquisaCliente.Name = "btnPesquisaCliente"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.grpBtnNovo, Me.grpBtnGravar, Me.grpBtnExcluir, Me.grpBtnPesquisaCliente, Me.grpBtnSair})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'grpBtnNovo
        '
        Me.grpBtnNovo.AllowTextClipping = False
        Me.grpBtnNovo.ItemLinks.Add(Me.btnNovo)
        Me.grpBtnNovo.Name = "grpBtnNovo"
        Me.grpBtnNovo.ShowCaptionButton = False
        '
        'grpBtnGravar
        '
        Me.grpBtnGravar.AllowTextClipping = False
        Me.grpBtnGravar.ItemLinks.Add(Me.btnGravar)
        Me.grpBtnGravar.Name = "grpBtnGravar"
        Me.grpBtnGravar.ShowCaptionButton = False
        '
        'grpBtnExcluir
        '
        Me.grpBtnExcluir.AllowTextClipping = False
        Me.grpBtnExcluir.ItemLinks.Add(Me.btnExcluir)
        Me.grpBtnExcluir.Name = "grpBtnExcluir"
        Me.grpBtnExcluir.ShowCaptionButton = False
        '
        'grpBtnPesquisaCliente
        '
        Me.grpBtnPesquisaCliente.AllowTextClipping = False
        Me.grpBtnPesquisaCliente.ItemLinks.Add(Me.btnPesquisaCliente)
        Me.grpBtnPesquisaCliente.Name = "grpBtnPesquisaCliente"
        Me.grpBtnPesquisaCliente.ShowCaptionButton = False
        '
        'grpBtnSair
        '
        Me.grpBtnSair.AllowTextClipping = False
        Me.grpBtnSair.ItemLinks.Add(Me.btnSair)
        Me.grpBtnSair.Name = "grpBtnSair"
        Me.grpBtnSair.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 704)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.tecladoAlfaNumerico)
        Me.lcBase.Controls.Add(Me.tabPnlCadastroClientes)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 77)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(768, 226, 650, 400))
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrpBase
        Me.lcBase.Size = New System.Drawing.Size(1008, 627)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'tecladoAlfaNumerico
        '
        Me.tecladoAlfaNumerico.BackColor = System.Drawing.Color.White
        Me.tecladoAlfaNumerico.Location = New System.Drawing.Point(100, 339)
        Me.tecladoAlfaNumerico.Name = "tecladoAlfaNumerico"
        Me.tecladoAlfaNumerico.Size = New System.Drawing.Size(808, 242)
        Me.tecladoAlfaNumerico.TabIndex = 29
        '
        'tabPnlCadastroClientes
        '
        Me.tabPnlCadastroClientes.Location = New System.Drawing.Point(11, 11)
        Me.tabPnlCadastroClientes.Name = "tabPnlCadastroClientes"
        Me.tabPnlCadastroClientes.SelectedTabPage = Me.tabCadastroRapido
        Me.tabPnlCadastroClientes.Size = New System.Drawing.Size(986, 326)
        Me.tabPnlCadastroClientes.TabIndex = 28
        Me.tabPnlCadastroClientes.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabCadastroRapido, Me.tabCadastroContatos, Me.tabCadastroEnderecos, Me.tabGruposPenduras, Me.tabLimitePendura})
        '
        'tabCadastroRapido
        '
        Me.tabCadastroRapido.Controls.Add(Me.lcBaseTabDadosPrincipais)
        Me.tabCadastroRapido.Name = "tabCadastroRapido"
        Me.tabCadastroRapido.Size = New System.Drawing.Size(980, 298)
        Me.tabCadastroRapido.Text = "Dados Principais"
        '
        'lcBaseTabDadosPrincipais
        '
        Me.lcBaseTabDadosPrincipais.AllowCustomization = False
        Me.lcBaseTabDadosPrincipais.Controls.Add(Me.grpCtrlDadosGerais)
        Me.lcBaseTabDadosPrincipais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseTabDadosPrincipais.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseTabDadosPrincipais.Name = "lcBaseTabDadosPrincipais"
        Me.lcBaseTabDadosPrincipais.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseTabDadosPrincipais.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseTabDadosPrincipais.Root = Me.lcGrpBaseDadosPrincipais
        Me.lcBaseTabDadosPrincipais.Size = New System.Drawing.Size(980, 298)
        Me.lcBaseTabDadosPrincipais.TabIndex = 0
        Me.lcBaseTabDadosPrincipais.Text = "LayoutControl1"
        '
        'grpCtrlDadosGerais
        '
        Me.grpCtrlDadosGerais.Appearance.BackColor = System.Drawing.Color.White
        Me.grpCtrlDadosGerais.Appearance.Options.UseBackColor = True
        Me.grpCtrlDadosGerais.Controls.Add(Me.lcBaseDadosGerais)
        Me.grpCtrlDadosGerais.GroupStyle = DevExpress.Utils.GroupStyle.Title
        Me.grpCtrlDadosGerais.Location = New System.Drawing.Point(2, 2)
        Me.grpCtrlDadosGerais.Name = "grpCtrlDadosGerais"
        Me.grpCtrlDadosGerais.Size = New System.Drawing.Size(976, 294)
        Me.grpCtrlDadosGerais.TabIndex = 0
        Me.grpCtrlDadosGerais.Text = "Dados Gerais"
        '
        'lcBaseDadosGerais
        '
        Me.lcBaseDadosGerais.AllowCustomization = False
        Me.lcBaseDadosGerais.Controls.Add(Me.chkClienteFidelidade)
        Me.lcBaseDadosGerais.Controls.Add(Me.btnNfc)
        Me.lcBaseDadosGerais.Controls.Add(Me.chkEnderecoAtivo)
        Me.lcBaseDadosGerais.Controls.Add(Me.txtValorTaxa)
        Me.lcBaseDadosGerais.Controls.Add(Me.txtRedeSocialContato)
        Me.lcBaseDadosGerais.Controls.Add(Me.cmbTipoContato)
        Me.lcBaseDadosGerais.Controls.Add(Me.cmbEstado)
        Me.lcBaseDadosGerais.Controls.Add(Me.txtCodigoMunicipio)
        Me.lcBaseDadosGerais.Controls.Add(Me.btnCep)
        Me.lcBaseDadosGerais.Controls.Add(Me.txtCodigoEndereco)
        Me.lcBaseDadosGerais.Controls.Add(Me.cmbRegiao)
        Me.lcBaseDadosGerais.Controls.Add(Me.txtCidade)
        Me.lcBaseDadosGerais.Controls.Add(Me.txtEmailContato)
        Me.lcBaseDadosGerais.Controls.Add(Me.txtBairro)
        Me.lcBaseDadosGerais.Controls.Add(Me.lblBiometria)
        Me.lcBaseDadosGerais.Controls.Add(Me.txtRamalContato)
        Me.lcBaseDadosGerais.Controls.Add(Me.txtComplemento)
        Me.lcBaseDadosGerais.Controls.Add(Me.txtReferencia)
        Me.lcBaseDadosGerais.Controls.Add(Me.btnBiometria)
        Me.lcBaseDadosGerais.Controls.Add(Me.txtTelefoneContato)
        Me.lcBaseDadosGerais.Controls.Add(Me.txtNumero)
        Me.lcBaseDadosGerais.Controls.Add(Me.dtPckAniversario)
        Me.lcBaseDadosGerais.Controls.Add(Me.txtEndereco)
        Me.lcBaseDadosGerais.Controls.Add(Me.txtDddContato)
        Me.lcBaseDadosGerais.Controls.Add(Me.btnRemoverFoto)
        Me.lcBaseDadosGerais.Controls.Add(Me.txtNomeContato)
        Me.lcBaseDadosGerais.Controls.Add(Me.txtCep)
        Me.lcBaseDadosGerais.Controls.Add(Me.btnWebCam)
        Me.lcBaseDadosGerais.Controls.Add(Me.btnAdicionarFoto)
        Me.lcBaseDadosGerais.Controls.Add(Me.cmbTitulo)
        Me.lcBaseDadosGerais.Controls.Add(Me.pctEditFotoCliente)
        Me.lcBaseDadosGerais.Controls.Add(Me.chkConsumidorFinal)
        Me.lcBaseDadosGerais.Controls.Add(Me.txtInscricaoEstadualSt)
        Me.lcBaseDadosGerais.Controls.Add(Me.txtInscricaoMunicipal)
        Me.lcBaseDadosGerais.Controls.Add(Me.cmbIndicadorIE)
        Me.lcBaseDadosGerais.Controls.Add(Me.txtInscricaoEstadual)
        Me.lcBaseDadosGerais.Controls.Add(Me.txtCpf)
        Me.lcBaseDadosGerais.Controls.Add(Me.txtNumeroIdentificacao)
        Me.lcBaseDadosGerais.Controls.Add(Me.chkDesabilitado)
        Me.lcBaseDadosGerais.Controls.Add(Me.cmbPessoa)
        Me.lcBaseDadosGerais.Controls.Add(Me.txtRazao)
        Me.lcBaseDadosGerais.Controls.Add(Me.txtNome)
        Me.lcBaseDadosGerais.Controls.Add(Me.txtCodigo)
        Me.lcBaseDadosGerais.Controls.Add(Me.btnSaldo)
        Me.lcBaseDadosGerais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseDadosGerais.Location = New System.Drawing.Point(2, 21)
        Me.lcBaseDadosGerais.Name = "lcBaseDadosGerais"
        Me.lcBaseDadosGerais.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1043, 144, 650, 400))
        Me.lcBaseDadosGerais.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseDadosGerais.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseDadosGerais.Root = Me.lcBaseGrpDadosGerais
        Me.lcBaseDadosGerais.Size = New System.Drawing.Size(972, 271)
        Me.lcBaseDadosGerais.TabIndex = 0
        Me.lcBaseDadosGerais.Text = "LayoutControl1"
        '
        'chkClienteFidelidade
        '
        Me.chkClienteFidelidade.EnterMoveNextControl = True
        Me.chkClienteFidelidade.Location = New System.Drawing.Point(369, 68)
        Me.chkClienteFidelidade.MenuManager = Me.RibbonControl1
        Me.chkClienteFidelidade.Name = "chkClienteFidelidade"
        Me.chkClienteFidelidade.Properties.Caption = "Fidelidade"
        Me.chkClienteFidelidade.Size = New System.Drawing.Size(72, 19)
        Me.chkClienteFidelidade.TabIndex = 1008
        '
        'btnNfc
        '
        Me.btnNfc.ImageOptions.Image = My.Resources.Resources.icons8_chip_32
        Me.btnNfc.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnNfc.Location = New System.Drawing.Point(141, 50)
        Me.btnNfc.Name = "btnNfc"
        Me.btnNfc.Size = New System.Drawing.Size(50, 39)
        ToolTipTitleItem1.Text = "NFC"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Obtem o numero do cartão NFC, vinculando ao cliente"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Cydarel"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.btnNfc.SuperTip = SuperToolTip1
        Me.btnNfc.TabIndex = 1007
        '
        'chkEnderecoAtivo
        '
        Me.chkEnderecoAtivo.Location = New System.Drawing.Point(905, 238)
        Me.chkEnderecoAtivo.MenuManager = Me.RibbonControl1
        Me.chkEnderecoAtivo.Name = "chkEnderecoAtivo"
        Me.chkEnderecoAtivo.Properties.Caption = "Ativo"
        Me.chkEnderecoAtivo.Size = New System.Drawing.Size(60, 19)
        Me.chkEnderecoAtivo.TabIndex = 32
        '
        'txtValorTaxa
        '
        Me.txtValorTaxa.EnterMoveNextControl = True
        Me.txtValorTaxa.Location = New System.Drawing.Point(841, 238)
        Me.txtValorTaxa.MenuManager = Me.RibbonControl1
        Me.txtValorTaxa.Name = "txtValorTaxa"
        Me.txtValorTaxa.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorTaxa.Properties.Appearance.Options.UseFont = True
        Me.txtValorTaxa.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorTaxa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorTaxa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValorTaxa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValorTaxa.Properties.AutoHeight = False
        Me.txtValorTaxa.Size = New System.Drawing.Size(60, 23)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
