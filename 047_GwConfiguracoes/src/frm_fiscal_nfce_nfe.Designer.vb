Partial Class frm_fiscal_nfce_nfe
    Inherits System.Windows.Forms.Form

    'NOTA: o Windows Form Designer exige o seguinte procedimento
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_fiscal_nfce_nfe))
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cboCertificadoModelo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkDaCiencia = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMonitoraCnpj = New DevExpress.XtraEditors.CheckEdit()
        Me.btnGravaNFe = New DevExpress.XtraEditors.SimpleButton()
        Me.chkNFeHomologacao = New DevExpress.XtraEditors.CheckEdit()
        Me.txtNFeNumero = New DevExpress.XtraEditors.TextEdit()
        Me.txtNFeSerie = New DevExpress.XtraEditors.TextEdit()
        Me.btnTesteCertificado = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExcluirCertificado = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGravar = New DevExpress.XtraEditors.SimpleButton()
        Me.txtNFCeNumero = New DevExpress.XtraEditors.TextEdit()
        Me.txtNfceSerie = New DevExpress.XtraEditors.TextEdit()
        Me.lupEmpresas = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnProcuraCert = New DevExpress.XtraEditors.SimpleButton()
        Me.txtSerial = New DevExpress.XtraEditors.TextEdit()
        Me.txtNomeContainer = New DevExpress.XtraEditors.TextEdit()
        Me.txtNomeProvedor = New DevExpress.XtraEditors.TextEdit()
        Me.txtTipoCertificado = New DevExpress.XtraEditors.TextEdit()
        Me.btnConsultaLicencaNFCe = New DevExpress.XtraEditors.SimpleButton()
        Me.btnConfrmaCertMultNFCe = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAbrirCertMultNFCe = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExcluirCertMultNFCe = New DevExpress.XtraEditors.SimpleButton()
        Me.txtSenhaCertificadoMultNFCe = New DevExpress.XtraEditors.TextEdit()
        Me.lblCaminhoCertificadoMultNFCe = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoSegMultNFCe = New DevExpress.XtraEditors.TextEdit()
        Me.txtidCscMultNFCe = New DevExpress.XtraEditors.TextEdit()
        Me.lblimMultNFCe = New DevExpress.XtraEditors.LabelControl()
        Me.lblieMultNFCe = New DevExpress.XtraEditors.LabelControl()
        Me.lblCnpjMultNFCe = New DevExpress.XtraEditors.LabelControl()
        Me.lblidlojaMultNFCe = New DevExpress.XtraEditors.LabelControl()
        Me.lblRazaoMultNFCe = New DevExpress.XtraEditors.LabelControl()
        Me.lblFantasiaMultNFCe = New DevExpress.XtraEditors.LabelControl()
        Me.txtChaveMultNFCe = New DevExpress.XtraEditors.TextEdit()
        Me.chkHabilitaMultNFCe = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNfceOff = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNfceHomologacao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkHabilitaNfce = New DevExpress.XtraEditors.CheckEdit()
        Me.txtCodigoSeguranca = New DevExpress.XtraEditors.TextEdit()
        Me.txtIdCsc = New DevExpress.XtraEditors.TextEdit()
        Me.cboPadraoEmissao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtLote = New DevExpress.XtraEditors.TextEdit()
        Me.btnNfseSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.cboNfseRegime = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtNfseNumero = New DevExpress.XtraEditors.TextEdit()
        Me.txtNfseSerie = New DevExpress.XtraEditors.TextEdit()
        Me.btnCopiarCodigoVinculacao = New DevExpress.XtraEditors.SimpleButton()
        Me.lblIdLojaMultiSat = New DevExpress.XtraEditors.LabelControl()
        Me.btnObterLicencaMultiSat = New DevExpress.XtraEditors.SimpleButton()
        Me.lblImMultiSat = New DevExpress.XtraEditors.LabelControl()
        Me.lblIeMultiSat = New DevExpress.XtraEditors.LabelControl()
        Me.lblCnpjMultiSat = New DevExpress.XtraEditors.LabelControl()
        Me.lblRazaoMultiSat = New DevExpress.XtraEditors.LabelControl()
        Me.txtLicencaGwMultiSat = New DevExpress.XtraEditors.TextEdit()
        Me.chkMultSat = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNaoUsarGerenciadorSat = New DevExpress.XtraEditors.CheckEdit()
        Me.txtOutrosModelosSat = New DevExpress.XtraEditors.TextEdit()
        Me.cmbModeloSat = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnDllImportaLocal = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDllBaixaProvedor = New DevExpress.XtraEditors.SimpleButton()
        Me.txtLimitePC = New DevExpress.XtraEditors.TextEdit()
        Me.chkHabilitaSatHomologacao = New DevExpress.XtraEditors.CheckEdit()
        Me.txtAssinaturaSatHomologa = New DevExpress.XtraEditors.TextEdit()
        Me.txtImClienteHomologa = New DevExpress.XtraEditors.TextEdit()
        Me.txtIeClienteHomologa = New DevExpress.XtraEditors.TextEdit()
        Me.txtCnpjSatClienteHomologa = New DevExpress.XtraEditors.TextEdit()
        Me.txtCnpjSatHomologa = New DevExpress.XtraEditors.TextEdit()
        Me.btnAssociarSodtware = New DevExpress.XtraEditors.SimpleButton()
        Me.btnObterCodigoVinculacao = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCodigoVinculacao = New DevExpress.XtraEditors.LabelControl()
        Me.txtConfirmacao = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoAtivacao = New DevExpress.XtraEditors.TextEdit()
        Me.txtServidor = New DevExpress.XtraEditors.TextEdit()
        Me.cmbFabricante = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkHabilitaSat = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCupomEletronico = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.chkNFeRegulamentoIcmsPisCofins = New DevExpress.XtraEditors.CheckEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutGrupoNfce = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciNfceOffline = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEmissao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciHabilitaMultNFCe = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFantasiaMultNFCe = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciRazaoMultNFCe = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciidlojaMultNFCe = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCnpjMultNFCe = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciieMultNFCe = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciimMultNFCe = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciidCscMultNFCe = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCodigoSegMultNFCe = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem18 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciSenhaCertificadoMultNFCe = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCaminhoCertificadoMultNFCe = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciExcluirCertMultNFCe = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAbrirCertMultNFCe = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciConfrmaCertMultNFCe = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciConsultaChaveMultNfce = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciUsarGerenciadorSat = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.grupoSat = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutChkSatHomologacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutModeloSat = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutOutrosModelos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciTxtChaveLicencaGw = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCodigoVinculacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblRazaoMultiSat = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblCnpjMultiSat = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblIeMultiSat = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblImMultiSat = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnObterLicecaMultiSat = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblIdloja = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnCopiarChaveVinculacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup9 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCertificadoCaminho = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSenhaCertificado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCertificadoSerial = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciComboEmpresas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMonitorarNotas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCiencia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCertificadoModelo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSerieNfce = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciSerieNfe = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.tabNFSe = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciNfseSerieRps = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem17 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciNfseNumeroRps = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNfseRegime = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSalvaNfse = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLote = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ofdDllImportaLocal = New DevExpress.XtraEditors.XtraOpenFileDialog(Me.components)
        Me.lblEnderecoMult = New DevExpress.XtraEditors.LabelControl()
        Me.lciEndereco = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cboCertificadoModelo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDaCiencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitoraCnpj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNFeHomologacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNFeNumero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNFeSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNFCeNumero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNfceSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lupEmpresas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSerial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomeContainer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomeProvedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTipoCertificado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSenhaCertificadoMultNFCe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoSegMultNFCe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtidCscMultNFCe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChaveMultNFCe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHabilitaMultNFCe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNfceOff.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNfceHomologacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHabilitaNfce.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoSeguranca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdCsc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPadraoEmissao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNfseRegime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNfseNumero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNfseSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLicencaGwMultiSat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMultSat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNaoUsarGerenciadorSat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOutrosModelosSat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModeloSat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLimitePC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHabilitaSatHomologacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAssinaturaSatHomologa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImClienteHomologa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIeClienteHomologa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCnpjSatClienteHomologa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCnpjSatHomologa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConfirmacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoAtivacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtServidor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFabricante.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHabilitaSat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCupomEletronico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.chkNFeRegulamentoIcmsPisCofins.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutGrupoNfce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNfceOffline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEmissao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciHabilitaMultNFCe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFantasiaMultNFCe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRazaoMultNFCe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciidlojaMultNFCe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCnpjMultNFCe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciieMultNFCe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciimMultNFCe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciidCscMultNFCe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCodigoSegMultNFCe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSenhaCertificadoMultNFCe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCaminhoCertificadoMultNFCe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciExcluirCertMultNFCe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAbrirCertMultNFCe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciConfrmaCertMultNFCe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciConsultaChaveMultNfce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciUsarGerenciadorSat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grupoSat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutChkSatHomologacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutModeloSat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutOutrosModelos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtChaveLicencaGw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCodigoVinculacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblRazaoMultiSat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblCnpjMultiSat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblIeMultiSat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblImMultiSat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnObterLicecaMultiSat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblIdloja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnCopiarChaveVinculacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCertificadoCaminho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSenhaCertificado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCertificadoSerial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciComboEmpresas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMonitorarNotas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCiencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCertificadoModelo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSerieNfce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSerieNfe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabNFSe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNfseSerieRps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNfseNumeroRps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNfseRegime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSalvaNfse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEndereco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.lblEnderecoMult)
        Me.LayoutControl1.Controls.Add(Me.LabelControl3)
        Me.LayoutControl1.Controls.Add(Me.LabelControl4)
        Me.LayoutControl1.Controls.Add(Me.btnSalvar)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Controls.Add(Me.btnConsultaLicencaNFCe)
        Me.LayoutControl1.Controls.Add(Me.btnConfrmaCertMultNFCe)
        Me.LayoutControl1.Controls.Add(Me.btnAbrirCertMultNFCe)
        Me.LayoutControl1.Controls.Add(Me.btnExcluirCertMultNFCe)
        Me.LayoutControl1.Controls.Add(Me.txtSenhaCertificadoMultNFCe)
        Me.LayoutControl1.Controls.Add(Me.lblCaminhoCertificadoMultNFCe)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoSegMultNFCe)
        Me.LayoutControl1.Controls.Add(Me.txtidCscMultNFCe)
        Me.LayoutControl1.Controls.Add(Me.lblimMultNFCe)
        Me.LayoutControl1.Controls.Add(Me.lblieMultNFCe)
        Me.LayoutControl1.Controls.Add(Me.lblCnpjMultNFCe)
        Me.LayoutControl1.Controls.Add(Me.lblidlojaMultNFCe)
        Me.LayoutControl1.Controls.Add(Me.lblRazaoMultNFCe)
        Me.LayoutControl1.Controls.Add(Me.lblFantasiaMultNFCe)
        Me.LayoutControl1.Controls.Add(Me.txtChaveMultNFCe)
        Me.LayoutControl1.Controls.Add(Me.chkHabilitaMultNFCe)
        Me.LayoutControl1.Controls.Add(Me.chkNfceOff)
        Me.LayoutControl1.Controls.Add(Me.chkNfceHomologacao)
        Me.LayoutControl1.Controls.Add(Me.chkHabilitaNfce)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoSeguranca)
        Me.LayoutControl1.Controls.Add(Me.txtIdCsc)
        Me.LayoutControl1.Controls.Add(Me.cboPadraoEmissao)
        Me.LayoutControl1.Controls.Add(Me.cboCertificadoModelo)
        Me.LayoutControl1.Controls.Add(Me.chkDaCiencia)
        Me.LayoutControl1.Controls.Add(Me.chkMonitoraCnpj)
        Me.LayoutControl1.Controls.Add(Me.btnGravaNFe)
        Me.LayoutControl1.Controls.Add(Me.chkNFeHomologacao)
        Me.LayoutControl1.Controls.Add(Me.txtNFeNumero)
        Me.LayoutControl1.Controls.Add(Me.txtNFeSerie)
        Me.LayoutControl1.Controls.Add(Me.btnTesteCertificado)
        Me.LayoutControl1.Controls.Add(Me.btnExcluirCertificado)
        Me.LayoutControl1.Controls.Add(Me.btnGravar)
        Me.LayoutControl1.Controls.Add(Me.txtNFCeNumero)
        Me.LayoutControl1.Controls.Add(Me.txtNfceSerie)
        Me.LayoutControl1.Controls.Add(Me.lupEmpresas)
        Me.LayoutControl1.Controls.Add(Me.btnProcuraCert)
        Me.LayoutControl1.Controls.Add(Me.txtSerial)
        Me.LayoutControl1.Controls.Add(Me.txtNomeContainer)
        Me.LayoutControl1.Controls.Add(Me.txtNomeProvedor)
        Me.LayoutControl1.Controls.Add(Me.txtTipoCertificado)
        Me.LayoutControl1.Controls.Add(Me.txtLote)
        Me.LayoutControl1.Controls.Add(Me.btnNfseSalvar)
        Me.LayoutControl1.Controls.Add(Me.cboNfseRegime)
        Me.LayoutControl1.Controls.Add(Me.txtNfseNumero)
        Me.LayoutControl1.Controls.Add(Me.txtNfseSerie)
        Me.LayoutControl1.Controls.Add(Me.btnCopiarCodigoVinculacao)
        Me.LayoutControl1.Controls.Add(Me.lblIdLojaMultiSat)
        Me.LayoutControl1.Controls.Add(Me.btnObterLicencaMultiSat)
        Me.LayoutControl1.Controls.Add(Me.lblImMultiSat)
        Me.LayoutControl1.Controls.Add(Me.lblIeMultiSat)
        Me.LayoutControl1.Controls.Add(Me.lblCnpjMultiSat)
        Me.LayoutControl1.Controls.Add(Me.lblRazaoMultiSat)
        Me.LayoutControl1.Controls.Add(Me.txtLicencaGwMultiSat)
        Me.LayoutControl1.Controls.Add(Me.chkMultSat)
        Me.LayoutControl1.Controls.Add(Me.chkNaoUsarGerenciadorSat)
        Me.LayoutControl1.Controls.Add(Me.txtOutrosModelosSat)
        Me.LayoutControl1.Controls.Add(Me.cmbModeloSat)
        Me.LayoutControl1.Controls.Add(Me.btnDllImportaLocal)
        Me.LayoutControl1.Controls.Add(Me.btnDllBaixaProvedor)
        Me.LayoutControl1.Controls.Add(Me.txtLimitePC)
        Me.LayoutControl1.Controls.Add(Me.chkHabilitaSatHomologacao)
        Me.LayoutControl1.Controls.Add(Me.txtAssinaturaSatHomologa)
        Me.LayoutControl1.Controls.Add(Me.txtImClienteHomologa)
        Me.LayoutControl1.Controls.Add(Me.txtIeClienteHomologa)
        Me.LayoutControl1.Controls.Add(Me.txtCnpjSatClienteHomologa)
        Me.LayoutControl1.Controls.Add(Me.txtCnpjSatHomologa)
        Me.LayoutControl1.Controls.Add(Me.btnAssociarSodtware)
        Me.LayoutControl1.Controls.Add(Me.btnObterCodigoVinculacao)
        Me.LayoutControl1.Controls.Add(Me.lblCodigoVinculacao)
        Me.LayoutControl1.Controls.Add(Me.txtConfirmacao)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoAtivacao)
        Me.LayoutControl1.Controls.Add(Me.txtServidor)
        Me.LayoutControl1.Controls.Add(Me.cmbFabricante)
        Me.LayoutControl1.Controls.Add(Me.chkHabilitaSat)
        Me.LayoutControl1.Controls.Add(Me.chkCupomEletronico)
        Me.LayoutControl1.Controls.Add(Me.LayoutControl2)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(791, 384, 650, 400)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1024, 720)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(86, 30)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(71, 28)
        Me.LabelControl3.TabIndex = 25
        Me.LabelControl3.Text = "Fiscal |"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Location = New System.Drawing.Point(161, 30)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(143, 28)
        Me.LabelControl4.TabIndex = 26
        Me.LabelControl4.Text = "Sat/NFCe/NFe"
        '
        'btnSalvar
        '
        Me.btnSalvar.ImageOptions.Image = CType(resources.GetObject("btnSalvar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSalvar.Location = New System.Drawing.Point(861, 22)
        Me.btnSalvar.LookAndFeel.SkinName = "McSkin"
        Me.btnSalvar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSalvar.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnSalvar.MinimumSize = New System.Drawing.Size(150, 40)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnSalvar.Size = New System.Drawing.Size(150, 40)
        Me.btnSalvar.TabIndex = 31
        Me.btnSalvar.Text = "Salvar"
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
        Me.SimpleButton1.TabIndex = 227
        '
        'cboCertificadoModelo
        '
        Me.cboCertificadoModelo.Location = New System.Drawing.Point(262, 215)
        Me.cboCertificadoModelo.Name = "cboCertificadoModelo"
        Me.cboCertificadoModelo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCertificadoModelo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboCertificadoModelo.Size = New System.Drawing.Size(90, 20)
        Me.cboCertificadoModelo.TabIndex = 240
        '
        'chkDaCiencia
        '
        Me.chkDaCiencia.Location = New System.Drawing.Point(325, 243)
        Me.chkDaCiencia.Name = "chkDaCiencia"
        Me.chkDaCiencia.Properties.Caption = "Da Ciência Automática na Nota"
        Me.chkDaCiencia.Size = New System.Drawing.Size(649, 19)
        Me.chkDaCiencia.TabIndex = 239
        '
        'chkMonitoraCnpj
        '
        Me.chkMonitoraCnpj.Location = New System.Drawing.Point(78, 243)
        Me.chkMonitoraCnpj.Name = "chkMonitoraCnpj"
        Me.chkMonitoraCnpj.Properties.Caption = "Monitorar Notas Emitidas Contra a Empresa"
        Me.chkMonitoraCnpj.Size = New System.Drawing.Size(243, 19)
        Me.chkMonitoraCnpj.TabIndex = 238
        '
        'btnGravaNFe
        '
        Me.btnGravaNFe.ImageOptions.Image = CType(resources.GetObject("btnGravaNFe.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGravaNFe.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.BottomCenter
        Me.btnGravaNFe.Location = New System.Drawing.Point(407, 446)
        Me.btnGravaNFe.Name = "btnGravaNFe"
        Me.btnGravaNFe.Size = New System.Drawing.Size(567, 42)
        Me.btnGravaNFe.TabIndex = 237
        '
        'chkNFeHomologacao
        '
        Me.chkNFeHomologacao.Location = New System.Drawing.Point(78, 423)
        Me.chkNFeHomologacao.Name = "chkNFeHomologacao"
        Me.chkNFeHomologacao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNFeHomologacao.Properties.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.chkNFeHomologacao.Properties.Appearance.Options.UseFont = True
        Me.chkNFeHomologacao.Properties.Appearance.Options.UseForeColor = True
        Me.chkNFeHomologacao.Properties.Caption = "Habilitar Ambiente de Homologação( CUIDADO NESSE AMBIENTE SERÃO GERADOS DOCUMENTO" &
    "S NÃO FISCAIS )"
        Me.chkNFeHomologacao.Size = New System.Drawing.Size(896, 19)
        Me.chkNFeHomologacao.TabIndex = 236
        '
        'txtNFeNumero
        '
        Me.txtNFeNumero.Location = New System.Drawing.Point(182, 462)
        Me.txtNFeNumero.Name = "txtNFeNumero"
        Me.txtNFeNumero.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNFeNumero.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNFeNumero.Size = New System.Drawing.Size(221, 20)
        Me.txtNFeNumero.TabIndex = 235
        '
        'txtNFeSerie
        '
        Me.txtNFeSerie.Location = New System.Drawing.Point(78, 462)
        Me.txtNFeSerie.Name = "txtNFeSerie"
        Me.txtNFeSerie.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNFeSerie.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNFeSerie.Size = New System.Drawing.Size(100, 20)
        Me.txtNFeSerie.TabIndex = 234
        '
        'btnTesteCertificado
        '
        Me.btnTesteCertificado.ImageOptions.Image = CType(resources.GetObject("btnTesteCertificado.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTesteCertificado.Location = New System.Drawing.Point(934, 199)
        Me.btnTesteCertificado.LookAndFeel.SkinName = "McSkin"
        Me.btnTesteCertificado.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnTesteCertificado.Name = "btnTesteCertificado"
        Me.btnTesteCertificado.Size = New System.Drawing.Size(40, 40)
        ToolTipTitleItem4.Text = "Teste"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Realiza o teste no site da sefaz NFe"
        ToolTipTitleItem13.LeftIndent = 6
        ToolTipTitleItem13.Text = "Cydarel"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem13)
        Me.btnTesteCertificado.SuperTip = SuperToolTip4
        Me.btnTesteCertificado.TabIndex = 232
        '
        'btnExcluirCertificado
        '
        Me.btnExcluirCertificado.ImageOptions.Image = CType(resources.GetObject("btnExcluirCertificado.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExcluirCertificado.Location = New System.Drawing.Point(890, 199)
        Me.btnExcluirCertificado.LookAndFeel.SkinName = "McSkin"
        Me.btnExcluirCertificado.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnExcluirCertificado.Name = "btnExcluirCertificado"
        Me.btnExcluirCertificado.Size = New System.Drawing.Size(40, 40)
        ToolTipTitleItem1.Text = "Cydarel"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Exclui certificado da loja selecionada"
        SuperToolTip2.Items.Add(ToolTipTitleItem1)
        SuperToolTip2.Items.Add(ToolTipItem1)
        Me.btnExcluirCertificado.SuperTip = SuperToolTip2
        Me.btnExcluirCertificado.TabIndex = 231
        '
        'btnGravar
        '
        Me.btnGravar.ImageOptions.Image = CType(resources.GetObject("btnGravar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGravar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.BottomCenter
        Me.btnGravar.Location = New System.Drawing.Point(423, 325)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.Size = New System.Drawing.Size(551, 42)
        ToolTipTitleItem2.Text = "NFCe"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Grava somente a série e o numero da NFCe"
        ToolTipTitleItem3.LeftIndent = 6
        ToolTipTitleItem3.Text = "Cydarel"
        SuperToolTip3.Items.Add(ToolTipTitleItem2)
        SuperToolTip3.Items.Add(ToolTipItem2)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        Me.btnGravar.SuperTip = SuperToolTip3
        Me.btnGravar.TabIndex = 230
        '
        'txtNFCeNumero
        '
        Me.txtNFCeNumero.Location = New System.Drawing.Point(190, 341)
        Me.txtNFCeNumero.Name = "txtNFCeNumero"
        Me.txtNFCeNumero.Size = New System.Drawing.Size(221, 20)
        Me.txtNFCeNumero.TabIndex = 229
        '
        'txtNfceSerie
        '
        Me.txtNfceSerie.EnterMoveNextControl = True
        Me.txtNfceSerie.Location = New System.Drawing.Point(78, 341)
        Me.txtNfceSerie.Name = "txtNfceSerie"
        Me.txtNfceSerie.Size = New System.Drawing.Size(100, 20)
        Me.txtNfceSerie.TabIndex = 228
        '
        'lupEmpresas
        '
        Me.lupEmpresas.Location = New System.Drawing.Point(78, 215)
        Me.lupEmpresas.Name = "lupEmpresas"
        Me.lupEmpresas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lupEmpresas.Size = New System.Drawing.Size(180, 20)
        Me.lupEmpresas.TabIndex = 25
        '
        'btnProcuraCert
        '
        Me.btnProcuraCert.ImageOptions.Image = CType(resources.GetObject("btnProcuraCert.ImageOptions.Image"), System.Drawing.Image)
        Me.btnProcuraCert.Location = New System.Drawing.Point(846, 199)
        Me.btnProcuraCert.LookAndFeel.SkinName = "McSkin"
        Me.btnProcuraCert.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnProcuraCert.Name = "btnProcuraCert"
        Me.btnProcuraCert.Size = New System.Drawing.Size(40, 40)
        Me.btnProcuraCert.TabIndex = 30
        Me.btnProcuraCert.Text = "0"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
