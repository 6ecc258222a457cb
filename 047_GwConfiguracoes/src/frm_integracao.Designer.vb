Partial Class frm_integracao
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_integracao))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.lblIntegracao = New DevExpress.XtraEditors.LabelControl()
        Me.lblConfigurar = New DevExpress.XtraEditors.LabelControl()
        Me.btnSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnIconeIntegracao = New DevExpress.XtraEditors.SimpleButton()
        Me.chkValetHabilitar = New DevExpress.XtraEditors.CheckEdit()
        Me.cboEmpresaValet = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtChaveKey = New DevExpress.XtraEditors.TextEdit()
        Me.chkComprovanteValet = New DevExpress.XtraEditors.CheckEdit()
        Me.btnAtualizarConvenio = New DevExpress.XtraEditors.SimpleButton()
        Me.cboSolicitarVeiculo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.grpIfood = New DevExpress.XtraEditors.GroupControl()
        Me.lcBaseGrpIfood = New DevExpress.XtraLayout.LayoutControl()
        Me.txtObs = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.chkNaoNotificar = New DevExpress.XtraEditors.CheckEdit()
        Me.btnObterUserCode = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNovo = New DevExpress.XtraEditors.SimpleButton()
        Me.chkNaoControlarTaxa = New DevExpress.XtraEditors.CheckEdit()
        Me.txtId = New DevExpress.XtraEditors.TextEdit()
        Me.btnGravarApp = New DevExpress.XtraEditors.SimpleButton()
        Me.chkImprimirExpedicaoApp = New DevExpress.XtraEditors.CheckEdit()
        Me.chkImprimirPedidoApp = New DevExpress.XtraEditors.CheckEdit()
        Me.grdControlApp = New DevExpress.XtraGrid.GridControl()
        Me.grdViewApp = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmbAppEmpresa = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtIfoodMerchantId = New DevExpress.XtraEditors.TextEdit()
        Me.chkIfoodImportacaoAutomatica = New DevExpress.XtraEditors.CheckEdit()
        Me.txtIfoodPassword = New DevExpress.XtraEditors.TextEdit()
        Me.txtIfoodUserName = New DevExpress.XtraEditors.TextEdit()
        Me.lcGrpBaseGrpIfood = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTxtIfoodUserName = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtIfoodPassword = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkIfoodImportacaoAutomatica = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtIfoodMerchantId = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbEmpresaApp = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnGravarApp = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtIdApp = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkImprimirPedido = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkImprimirExpedição = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdApp = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNaoControlaTaxa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnNovo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnObterUserCode = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtObs = New DevExpress.XtraLayout.LayoutControlItem()
        Me.chkIntegracaoIfood = New DevExpress.XtraEditors.CheckEdit()
        Me.grpControleDeClube = New DevExpress.XtraEditors.GroupControl()
        Me.lcBaseGrpControleDeClube = New DevExpress.XtraLayout.LayoutControl()
        Me.cboClube = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtClubeServidor = New DevExpress.XtraEditors.TextEdit()
        Me.lcGrpBaseGrpControleDeClube = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCboClube = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtServidorClube = New DevExpress.XtraLayout.LayoutControlItem()
        Me.chkControleClube = New DevExpress.XtraEditors.CheckEdit()
        Me.chkBiArquivoAcumulado = New DevExpress.XtraEditors.CheckEdit()
        Me.btnDiretorioContas = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDiretorioCompras = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCaminhoBiContas = New DevExpress.XtraEditors.LabelControl()
        Me.lblCaminhoBiCompras = New DevExpress.XtraEditors.LabelControl()
        Me.cboLojasBi = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.btnDiretorioBi = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCaminhoBiVendas = New DevExpress.XtraEditors.LabelControl()
        Me.chkBiHabilita = New DevExpress.XtraEditors.CheckEdit()
        Me.grpErp = New DevExpress.XtraEditors.GroupControl()
        Me.lcBaseGrpErp = New DevExpress.XtraLayout.LayoutControl()
        Me.cboErpDataBase = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnIntegracaoDiretorio = New DevExpress.XtraEditors.SimpleButton()
        Me.txtErpSenha = New DevExpress.XtraEditors.TextEdit()
        Me.txtErpUsuario = New DevExpress.XtraEditors.TextEdit()
        Me.cboIntegracaoSoftware = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtIntegracaoServidor = New DevExpress.XtraEditors.TextEdit()
        Me.lcGrpBaseGrpErp = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCboSoftwareErp = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtServidorErp = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciErpSenha = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciErpUsuario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnIntegracaoDiretorio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciErpDataBase = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkERP = New DevExpress.XtraEditors.CheckEdit()
        Me.grpCatraca = New DevExpress.XtraEditors.GroupControl()
        Me.lcBaseGrpCatraca = New DevExpress.XtraLayout.LayoutControl()
        Me.btnCatracaCaminho = New DevExpress.XtraEditors.SimpleButton()
        Me.cboCatracaModelo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtCatracaServidor = New DevExpress.XtraEditors.TextEdit()
        Me.lcGrpBaseGrpCatraca = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCboModeloCatraca = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtServidorCatraca = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.chkCatraca = New DevExpress.XtraEditors.CheckEdit()
        Me.chkHabilitarFidelidade = New DevExpress.XtraEditors.CheckEdit()
        Me.cboAppFidelidade = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtFidelidadeChaveApi = New DevExpress.XtraEditors.TextEdit()
        Me.txtFidelidadeUrl = New DevExpress.XtraEditors.TextEdit()
        Me.cboFidelidadeBaseCalculo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboFidelidadeTipoPontuacao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkFidelidadeCreditoAutomatico = New DevExpress.XtraEditors.CheckEdit()
        Me.lcGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciLblIntegracao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblConfiguracao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnSalvar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciIconeIntegracao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tbIntegracao = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciChkControleDeClube = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkIfood = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrpControleDeclube = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrpIfood = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGrpCatraca = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkCatraca = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGrpERP = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkIntegracaoErp = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcgFidelidade = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblAppFidelidade = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblChaveApi = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblBaseCalculo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblTipoPontuacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ldlUrl = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciEmpresa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciChaveKey = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnAtualizar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSolicitarVeiculo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtNomeLoja = New DevExpress.XtraEditors.TextEdit()
        Me.lciTxtNomeLoja = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.chkValetHabilitar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEmpresaValet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChaveKey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkComprovanteValet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSolicitarVeiculo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpIfood, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpIfood.SuspendLayout()
        CType(Me.lcBaseGrpIfood, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseGrpIfood.SuspendLayout()
        CType(Me.txtObs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNaoNotificar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNaoControlarTaxa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImprimirExpedicaoApp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImprimirPedidoApp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlApp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewApp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAppEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIfoodMerchantId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIfoodImportacaoAutomatica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIfoodPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIfoodUserName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseGrpIfood, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtIfoodUserName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtIfoodPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkIfoodImportacaoAutomatica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtIfoodMerchantId, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbEmpresaApp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnGravarApp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtIdApp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkImprimirPedido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkImprimirExpedição, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdApp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNaoControlaTaxa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnObterUserCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtObs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIntegracaoIfood.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpControleDeClube, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpControleDeClube.SuspendLayout()
        CType(Me.lcBaseGrpControleDeClube, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseGrpControleDeClube.SuspendLayout()
        CType(Me.cboClube.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClubeServidor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseGrpControleDeClube, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCboClube, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtServidorClube, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkControleClube.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBiArquivoAcumulado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboLojasBi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBiHabilita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpErp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpErp.SuspendLayout()
        CType(Me.lcBaseGrpErp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseGrpErp.SuspendLayout()
        CType(Me.cboErpDataBase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErpSenha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErpUsuario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboIntegracaoSoftware.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIntegracaoServidor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseGrpErp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCboSoftwareErp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtServidorErp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciErpSenha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciErpUsuario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnIntegracaoDiretorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciErpDataBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkERP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCatraca, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCatraca.SuspendLayout()
        CType(Me.lcBaseGrpCatraca, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseGrpCatraca.SuspendLayout()
        CType(Me.cboCatracaModelo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCatracaServidor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseGrpCatraca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCboModeloCatraca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtServidorCatraca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCatraca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHabilitarFidelidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboAppFidelidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFidelidadeChaveApi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFidelidadeUrl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFidelidadeBaseCalculo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFidelidadeTipoPontuacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFidelidadeCreditoAutomatico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblIntegracao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblConfiguracao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnSalvar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciIconeIntegracao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbIntegracao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkControleDeClube, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkIfood, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrpControleDeclube, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrpIfood, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrpCatraca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkCatraca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrpERP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkIntegracaoErp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgFidelidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAppFidelidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblChaveApi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBaseCalculo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTipoPontuacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ldlUrl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChaveKey, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnAtualizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSolicitarVeiculo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomeLoja.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtNomeLoja, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.lblIntegracao)
        Me.lcBase.Controls.Add(Me.lblConfigurar)
        Me.lcBase.Controls.Add(Me.btnSalvar)
        Me.lcBase.Controls.Add(Me.btnIconeIntegracao)
        Me.lcBase.Controls.Add(Me.grpIfood)
        Me.lcBase.Controls.Add(Me.chkIntegracaoIfood)
        Me.lcBase.Controls.Add(Me.grpControleDeClube)
        Me.lcBase.Controls.Add(Me.chkControleClube)
        Me.lcBase.Controls.Add(Me.chkValetHabilitar)
        Me.lcBase.Controls.Add(Me.cboEmpresaValet)
        Me.lcBase.Controls.Add(Me.txtChaveKey)
        Me.lcBase.Controls.Add(Me.chkComprovanteValet)
        Me.lcBase.Controls.Add(Me.btnAtualizarConvenio)
        Me.lcBase.Controls.Add(Me.cboSolicitarVeiculo)
        Me.lcBase.Controls.Add(Me.chkBiArquivoAcumulado)
        Me.lcBase.Controls.Add(Me.btnDiretorioContas)
        Me.lcBase.Controls.Add(Me.btnDiretorioCompras)
        Me.lcBase.Controls.Add(Me.lblCaminhoBiContas)
        Me.lcBase.Controls.Add(Me.lblCaminhoBiCompras)
        Me.lcBase.Controls.Add(Me.cboLojasBi)
        Me.lcBase.Controls.Add(Me.btnDiretorioBi)
        Me.lcBase.Controls.Add(Me.lblCaminhoBiVendas)
        Me.lcBase.Controls.Add(Me.chkBiHabilita)
        Me.lcBase.Controls.Add(Me.grpErp)
        Me.lcBase.Controls.Add(Me.lciChkERP)
        Me.lcBase.Controls.Add(Me.grpCatraca)
        Me.lcBase.Controls.Add(Me.chkCatraca)
        Me.lcBase.Controls.Add(Me.chkHabilitarFidelidade)
        Me.lcBase.Controls.Add(Me.cboAppFidelidade)
        Me.lcBase.Controls.Add(Me.txtFidelidadeChaveApi)
        Me.lcBase.Controls.Add(Me.txtFidelidadeUrl)
        Me.lcBase.Controls.Add(Me.cboFidelidadeBaseCalculo)
        Me.lcBase.Controls.Add(Me.cboFidelidadeTipoPontuacao)
        Me.lcBase.Controls.Add(Me.chkFidelidadeCreditoAutomatico)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 0)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(729, 187, 916, 400))
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Padding = New System.Windows.Forms.Padding(40, 20, 40, 40)
        Me.lcBase.Root = Me.lcGrpBase
        Me.lcBase.Size = New System.Drawing.Size(1024, 768)
        Me.lcBase.TabIndex = 0
        Me.lcBase.Text = "LayoutControl1"
        '
        'lblIntegracao
        '
        Me.lblIntegracao.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.lblIntegracao.Appearance.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.lblIntegracao.Appearance.Options.UseFont = True
        Me.lblIntegracao.Appearance.Options.UseForeColor = True
        Me.lblIntegracao.Location = New System.Drawing.Point(66, 30)
        Me.lblIntegracao.Name = "lblIntegracao"
        Me.lblIntegracao.Size = New System.Drawing.Size(126, 28)
        Me.lblIntegracao.TabIndex = 25
        Me.lblIntegracao.Text = "Integração |"
        '
        'lblConfigurar
        '
        Me.lblConfigurar.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.lblConfigurar.Appearance.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblConfigurar.Appearance.Options.UseFont = True
        Me.lblConfigurar.Appearance.Options.UseForeColor = True
        Me.lblConfigurar.Location = New System.Drawing.Point(196, 30)
        Me.lblConfigurar.Name = "lblConfigurar"
        Me.lblConfigurar.Size = New System.Drawing.Size(105, 28)
        Me.lblConfigurar.TabIndex = 26
        Me.lblConfigurar.Text = "Configurar"
        '
        'btnSalvar
        '
        Me.btnSalvar.ImageOptions.Image = CType(resources.GetObject("btnSalvar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSalvar.Location = New System.Drawing.Point(852, 22)
        Me.btnSalvar.LookAndFeel.SkinName = "McSkin"
        Me.btnSalvar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSalvar.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnSalvar.MinimumSize = New System.Drawing.Size(150, 40)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnSalvar.Size = New System.Drawing.Size(150, 40)
        Me.btnSalvar.TabIndex = 18
        Me.btnSalvar.Text = "Salvar"
        '
        'btnIconeIntegracao
        '
        Me.btnIconeIntegracao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnIconeIntegracao.Enabled = False
        Me.btnIconeIntegracao.ImageOptions.Image = CType(resources.GetObject("btnIconeIntegracao.ImageOptions.Image"), System.Drawing.Image)
        Me.btnIconeIntegracao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnIconeIntegracao.Location = New System.Drawing.Point(22, 25)
        Me.btnIconeIntegracao.LookAndFeel.SkinName = "McSkin"
        Me.btnIconeIntegracao.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnIconeIntegracao.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnIconeIntegracao.MinimumSize = New System.Drawing.Size(40, 40)
        Me.btnIconeIntegracao.Name = "btnIconeIntegracao"
        Me.btnIconeIntegracao.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnIconeIntegracao.Size = New System.Drawing.Size(40, 40)
        Me.btnIconeIntegracao.TabIndex = 227
        '
        'chkValetHabilitar
        '
        Me.chkValetHabilitar.Location = New System.Drawing.Point(34, 121)
        Me.chkValetHabilitar.Name = "chkValetHabilitar"
        Me.chkValetHabilitar.Properties.Caption = "Habilitar Valet"
        Me.chkValetHabilitar.Size = New System.Drawing.Size(166, 19)
        Me.chkValetHabilitar.TabIndex = 245
        '
        'cboEmpresaValet
        '
        Me.cboEmpresaValet.Location = New System.Drawing.Point(37, 165)
        Me.cboEmpresaValet.Name = "cboEmpresaValet"
        Me.cboEmpresaValet.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboEmpresaValet.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboEmpresaValet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEmpresaValet.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboEmpresaValet.Size = New System.Drawing.Size(347, 20)
        Me.cboEmpresaValet.TabIndex = 246
        '
        'txtChaveKey
        '
        Me.txtChaveKey.Location = New System.Drawing.Point(37, 259)
        Me.txtChaveKey.Name = "txtChaveKey"
        Me.txtChaveKey.Size = New System.Drawing.Size(218, 20)
        Me.txtChaveKey.TabIndex = 247
        '
        'chkComprovanteValet
        '
        Me.chkComprovanteValet.Location = New System.Drawing.Point(204, 121)
        Me.chkComprovanteValet.Name = "chkComprovanteValet"
        Me.chkComprovanteValet.Properties.Caption = "Habilitar Comprovante"
        Me.chkComprovanteValet.Size = New System.Drawing.Size(183, 19)
        Me.chkComprovanteValet.TabIndex = 248
        '
        'btnAtualizarConvenio
        '
        Me.btnAtualizarConvenio.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAtualizarConvenio.Appearance.Options.UseFont = True
        Me.btnAtualizarConvenio.ImageOptions.Image = My.Resources.Resources.save_32x32
        Me.btnAtualizarConvenio.Location = New System.Drawing.Point(270, 236)
        Me.btnAtualizarConvenio.LookAndFeel.SkinName = "McSkin"
        Me.btnAtualizarConvenio.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnAtualizarConvenio.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAtualizarConvenio.MaximumSize = New System.Drawing.Size(95, 56)
        Me.btnAtualizarConvenio.Name = "btnAtualizarConvenio"
        Me.btnAtualizarConvenio.Size = New System.Drawing.Size(95, 56)
        Me.btnAtualizarConvenio.TabIndex = 249
        Me.btnAtualizarConvenio.Text = "Atualizar " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Convênios"
        '
        'cboSolicitarVeiculo
        '
        Me.cboSolicitarVeiculo.Location = New System.Drawing.Point(37, 211)
        Me.cboSolicitarVeiculo.Name = "cboSolicitarVeiculo"
        Me.cboSolicitarVeiculo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSolicitarVeiculo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboSolicitarVeiculo.Size = New System.Drawing.Size(347, 20)
        Me.cboSolicitarVeiculo.TabIndex = 250
        '
        'grpIfood
        '
        Me.grpIfood.Controls.Add(Me.lcBaseGrpIfood)
        Me.grpIfood.Location = New System.Drawing.Point(339, 144)
        Me.grpIfood.Name = "grpIfood"
        Me.grpIfood.Size = New System.Drawing.Size(651, 590)
        Me.grpIfood.TabIndex = 13
        Me.grpIfood.Text = "App"
        '
        'lcBaseGrpIfood
        '
        Me.lcBaseGrpIfood.AllowCustomization = False
        Me.lcBaseGrpIfood.Controls.Add(Me.txtNomeLoja)
        Me.lcBaseGrpIfood.Controls.Add(Me.txtObs)
        Me.lcBaseGrpIfood.Controls.Add(Me.LabelControl1)
        Me.lcBaseGrpIfood.Controls.Add(Me.chkNaoNotificar)
        Me.lcBaseGrpIfood.Controls.Add(Me.btnObterUserCode)
        Me.lcBaseGrpIfood.Controls.Add(Me.btnNovo)
        Me.lcBaseGrpIfood.Controls.Add(Me.chkNaoControlarTaxa)
        Me.lcBaseGrpIfood.Controls.Add(Me.txtId)
        Me.lcBaseGrpIfood.Controls.Add(Me.btnGravarApp)
        Me.lcBaseGrpIfood.Controls.Add(Me.chkImprimirExpedicaoApp)
        Me.lcBaseGrpIfood.Controls.Add(Me.chkImprimirPedidoApp)
        Me.lcBaseGrpIfood.Controls.Add(Me.grdControlApp)
        Me.lcBaseGrpIfood.Controls.Add(Me.cmbAppEmpresa)
        Me.lcBaseGrpIfood.Controls.Add(Me.txtIfoodMerchantId)
        Me.lcBaseGrpIfood.Controls.Add(Me.chkIfoodImportacaoAutomatica)
        Me.lcBaseGrpIfood.Controls.Add(Me.txtIfoodPassword)
        Me.lcBaseGrpIfood.Controls.Add(Me.txtIfoodUserName)
        Me.lcBaseGrpIfood.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseGrpIfood.Location = New System.Drawing.Point(2, 20)
        Me.lcBaseGrpIfood.Name = "lcBaseGrpIfood"
        Me.lcBaseGrpIfood.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(950, 321, 650, 400))
        Me.lcBaseGrpIfood.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseGrpIfood.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseGrpIfood.Root = Me.lcGrpBaseGrpIfood
        Me.lcBaseGrpIfood.Size = New System.Drawing.Size(647, 568)
        Me.lcBaseGrpIfood.TabIndex = 0
        Me.lcBaseGrpIfood.Text = "LayoutControl2"
        '
        'txtObs
        '
        Me.txtObs.Location = New System.Drawing.Point(12, 95)
        Me.txtObs.Name = "txtObs"
        Me.txtObs.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObs.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtObs.Properties.MaxLength = 200
        Me.txtObs.Size = New System.Drawing.Size(623, 20)
        Me.txtObs.TabIndex = 33
        '
        'LabelControl1
        '
        Me.LabelControl1.ImageOptions.Image = CType(resources.GetObject("LabelControl1.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl1.Location = New System.Drawing.Point(157, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(16, 19)
        ToolTipTitleItem1.Text = "Monitor de Pedidos"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Tocar o som somente para novos pedidos." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Caso existam " & _
    "pedidos com erros ou ocorrências a notificação será apenas visual."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.LabelControl1.SuperTip = SuperToolTip1
        Me.LabelControl1.TabIndex = 32
        '
        'chkNaoNotificar
        '
        Me.chkNaoNotificar.Location = New System.Drawing.Point(12, 12)
        Me.chkNaoNotificar.Name = "chkNaoNotificar"
        Me.chkNaoNotificar.Properties.Caption = "Não notificar ocorrências"
        Me.chkNaoNotificar.Size = New System.Drawing.Size(141, 19)
        Me.chkNaoNotificar.TabIndex = 31
        '
        'btnObterUserCode
        '
        Me.btnObterUserCode.ImageOptions.Image = CType(resources.GetObject("btnObterUserCode.ImageOptions.Image"), System.Drawing.Image)
        Me.btnObterUserCode.Location = New System.Drawing.Point(595, 35)
        Me.btnObterUserCode.Name = "btnObterUserCode"
        Me.btnObterUserCode.Size = New System.Drawing.Size(40, 40)
        Me.btnObterUserCode.TabIndex = 30
        Me.btnObterUserCode.Text = "SimpleButton1"
        Me.btnObterUserCode.ToolTip = "Obter autenticação Ifood"
        '
        'btnNovo
        '
        Me.btnNovo.Appearance.Image = CType(resources.GetObject("btnNovo.Appearance.Image"), System.Drawing.Image)
        Me.btnNovo.Appearance.Options.UseImage = True
        Me.btnNovo.ImageOptions.Image = CType(resources.GetObject("btnNovo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNovo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnNovo.Location = New System.Drawing.Point(507, 35)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.Size = New System.Drawing.Size(40, 40)
        Me.btnNovo.TabIndex = 29
        Me.btnNovo.ToolTip = "Novo Cadastro"
        '
        'chkNaoControlarTaxa
        '
        Me.chkNaoControlarTaxa.Location = New System.Drawing.Point(387, 119)
        Me.chkNaoControlarTaxa.Name = "chkNaoControlarTaxa"
        Me.chkNaoControlarTaxa.Properties.Caption = "Não Controlar Taxa"
        Me.chkNaoControlarTaxa.Size = New System.Drawing.Size(248, 19)
        Me.chkNaoControlarTaxa.TabIndex = 28
        '
        'txtId
        '
        Me.txtId.Location = New System.Drawing.Point(12, 51)
        Me.txtId.Name = "txtId"
        Me.txtId.Size = New System.Drawing.Size(40, 20)
        Me.txtId.TabIndex = 27
        Me.txtId.TabStop = False
        '
        'btnGravarApp
        '
        Me.btnGravarApp.ImageOptions.Image = My.Resources.Resources.save_32x32
        Me.btnGravarApp.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnGravarApp.Location = New System.Drawing.Point(551, 35)
        Me.btnGravarApp.Name = "btnGravarApp"
        Me.btnGravarApp.Size = New System.Drawing.Size(40, 40)
        Me.btnGravarApp.TabIndex = 18
        '
        'chkImprimirExpedicaoApp
        '
        Me.chkImprimirExpedicaoApp.Location = New System.Drawing.Point(271, 119)
        Me.chkImprimirExpedicaoApp.Name = "chkImprimirExpedicaoApp"
        Me.chkImprimirExpedicaoApp.Properties.Caption = "Imprimir Expedição"
        Me.chkImprimirExpedicaoApp.Size = New System.Drawing.Size(112, 19)
        Me.chkImprimirExpedicaoApp.TabIndex = 21
        '
        'chkImprimirPedidoApp
        '
        Me.chkImprimirPedidoApp.Location = New System.Drawing.Point(150, 119)
        Me.chkImprimirPedidoApp.Name = "chkImprimirPedidoApp"
        Me.chkImprimirPedidoApp.Properties.Caption = "Imprimir Pedido App"
        Me.chkImprimirPedidoApp.Size = New System.Drawing.Size(117, 19)
        Me.chkImprimirPedidoApp.TabIndex = 20
        '
        'grdControlApp
        '
        Me.grdControlApp.Location = New System.Drawing.Point(12, 193)
        Me.grdControlApp.MainView = Me.grdViewApp
        Me.grdControlApp.Name = "grdControlApp"
        Me.grdControlApp.Size = New System.Drawing.Size(623, 363)
        Me.grdControlApp.TabIndex = 26
        Me.grdControlApp.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewApp})
        '
        'grdViewApp
        '
        Me.grdViewApp.GridControl = Me.grdControlApp
        Me.grdViewApp.Name = "grdViewApp"
        '
        'cmbAppEmpresa
        '
        Me.cmbAppEmpresa.EnterMoveNextControl = True
        Me.cmbAppEmpresa.Location = New System.Drawing.Point(56, 51)
        Me.cmbAppEmpresa.Name = "cmbAppEmpresa"
        Me.cmbAppEmpresa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbAppEmpresa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbAppEmpresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbAppEmpresa.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbAppEmpresa.Size = New System.Drawing.Size(124, 20)
        Me.cmbAppEmpresa.TabIndex = 14
        '
        'txtIfoodMerchantId
        '
        Me.txtIfoodMerchantId.Location = New System.Drawing.Point(352, 51)
        Me.txtIfoodMerchantId.Name = "txtIfoodMerchantId"
        Me.txtIfoodMerchantId.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtIfoodMerchantId.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtIfoodMerchantId.Size = New System.Drawing.Size(62, 20)
        Me.txtIfoodMerchantId.TabIndex = 17
        '
        'chkIfoodImportacaoAutomatica
        '
        Me.chkIfoodImportacaoAutomatica.Location = New System.Drawing.Point(12, 119)
        Me.chkIfoodImportacaoAutomatica.Name = "chkIfoodImportacaoAutomatica"
        Me.chkIfoodImportacaoAutomatica.Properties.Caption = "Importação Automática"
        Me.chkIfoodImportacaoAutomatica.Size = New System.Drawing.Size(134, 19)
        Me.chkIfoodImportacaoAutomatica.TabIndex = 19
        '
        'txtIfoodPassword
        '
        Me.txtIfoodPassword.EnterMoveNextControl = True
        Me.txtIfoodPassword.Location = New System.Drawing.Point(268, 51)
        Me.txtIfoodPassword.Name = "txtIfoodPassword"
        Me.txtIfoodPassword.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtIfoodPassword.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtIfoodPassword.Size = New System.Drawing.Size(80, 20)
        Me.txtIfoodPassword.TabIndex = 16
        '
        'txtIfoodUserName
        '
        Me.txtIfoodUserName.EnterMoveNextControl = True
        Me.txtIfoodUserName.Location = New System.Drawing.Point(184, 51)
        Me.txtIfoodUserName.Name = "txtIfoodUserName"
        Me.txtIfoodUserName.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtIfoodUserName.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtIfoodUserName.Size = New System.Drawing.Size(80, 20)
        Me.txtIfoodUserName.TabIndex = 15
        '
        'lcGrpBaseGrpIfood
        '
        Me.lcGrpBaseGrpIfood.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseGrpIfood.GroupBordersVisible = False
        Me.lcGrpBaseGrpIfood.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTxtIfoodUserName, Me.lciTxtIfoodPassword, Me.lciChkIfoodImportacaoAutomatica, Me.lciTxtIfoodMerchantId, Me.lciCmbEmpresaApp, Me.lciBtnGravarApp, Me.lciTxtIdApp, Me.lciChkImprimirPedido, Me.lciChkImprimirExpedição, Me.lciGrdApp, Me.lciNaoControlaTaxa, Me.lciBtnNovo, Me.lciBtnObterUserCode, Me.EmptySpaceItem5, Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.LayoutControlItem3, Me.lciTxtObs, Me.lciTxtNomeLoja})
        Me.lcGrpBaseGrpIfood.Name = "Root"
        Me.lcGrpBaseGrpIfood.Size = New System.Drawing.Size(647, 568)
        Me.lcGrpBaseGrpIfood.TextVisible = False
        '
        'lciTxtIfoodUserName
        '
        Me.lciTxtIfoodUserName.Control = Me.txtIfoodUserName
        Me.lciTxtIfoodUserName.Location = New System.Drawing.Point(172, 23)
        Me.lciTxtIfoodUserName.MaxSize = New System.Drawing.Size(84, 0)
        Me.lciTxtIfoodUserName.MinSize = New System.Drawing.Size(84, 40)
        Me.lciTxtIfoodUserName.Name = "lciTxtIfoodUserName"
        Me.lciTxtIfoodUserName.Size = New System.Drawing.Size(84, 44)
        Me.lciTxtIfoodUserName.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtIfoodUserName.Text = "Usuário"
        Me.lciTxtIfoodUserName.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtIfoodUserName.TextSize = New System.Drawing.Size(124, 13)
        '
        'lciTxtIfoodPassword
        '
        Me.lciTxtIfoodPassword.Control = Me.txtIfoodPassword
        Me.lciTxtIfoodPassword.Location = New System.Drawing.Point(256, 23)
        Me.lciTxtIfoodPassword.MaxSize = New System.Drawing.Size(84, 0)
        Me.lciTxtIfoodPassword.MinSize = New System.Drawing.Size(84, 40)
        Me.lciTxtIfoodPassword.Name = "lciTxtIfoodPassword"
        Me.lciTxtIfoodPassword.Size = New System.Drawing.Size(84, 44)
        Me.lciTxtIfoodPassword.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtIfoodPassword.Text = "Senha"
        Me.lciTxtIfoodPassword.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtIfoodPassword.TextSize = New System.Drawing.Size(124, 13)
        '
        'lciChkIfoodImportacaoAutomatica
        '
        Me.lciChkIfoodImportacaoAutomatica.Control = Me.chkIfoodImportacaoAutomatica
        Me.lciChkIfoodImportacaoAutomatica.Location = New System.Drawing.Point(0, 107)
        Me.lciChkIfoodImportacaoAutomatica.MaxSize = New System.Drawing.Size(138, 23)
        Me.lciChkIfoodImportacaoAutomatica.MinSize = New System.Drawing.Size(138, 23)
        Me.lciChkIfoodImportacaoAutomatica.Name = "lciChkIfoodImportacaoAutomatica"
        Me.lciChkIfoodImportacaoAutomatica.Size = New System.Drawing.Size(138, 23)
        Me.lciChkIfoodImportacaoAutomatica.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkIfoodImportacaoAutomatica.Text = "Importação Automática"
        Me.lciChkIfoodImportacaoAutomatica.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkIfoodImportacaoAutomatica.TextVisible = False
        '
        'lciTxtIfoodMerchantId
        '
        Me.lciTxtIfoodMerchantId.Control = Me.txtIfoodMerchantId
        Me.lciTxtIfoodMerchantId.Location = New System.Drawing.Point(340, 23)
        Me.lciTxtIfoodMerchantId.MinSize = New System.Drawing.Size(1, 40)
        Me.lciTxtIfoodMerchantId.Name = "lciTxtIfoodMerchantId"
        Me.lciTxtIfoodMerchantId.Size = New System.Drawing.Size(66, 44)
        Me.lciTxtIfoodMerchantId.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtIfoodMerchantId.Text = "Merchant Id"
        Me.lciTxtIfoodMerchantId.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtIfoodMerchantId.TextSize = New System.Drawing.Size(124, 13)
        '
        'lciCmbEmpresaApp
        '
        Me.lciCmbEmpresaApp.Control = Me.cmbAppEmpresa
        Me.lciCmbEmpresaApp.Location = New System.Drawing.Point(44, 23)
        Me.lciCmbEmpresaApp.MinSize = New System.Drawing.Size(128, 40)
        Me.lciCmbEmpresaApp.Name = "lciCmbEmpresaApp"
        Me.lciCmbEmpresaApp.Size = New System.Drawing.Size(128, 44)
        Me.lciCmbEmpresaApp.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbEmpresaApp.Text = "Empresa"
        Me.lciCmbEmpresaApp.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbEmpresaApp.TextSize = New System.Drawing.Size(124, 13)
        '
        'lciBtnGravarApp
        '
        Me.lciBtnGravarApp.Control = Me.btnGravarApp
        Me.lciBtnGravarApp.Location = New System.Drawing.Point(539, 23)
        Me.lciBtnGravarApp.MaxSize = New System.Drawing.Size(44, 44)
        Me.lciBtnGravarApp.MinSize = New System.Drawing.Size(44, 44)
        Me.lciBtnGravarApp.Name = "lciBtnGravarApp"
        Me.lciBtnGravarApp.Size = New System.Drawing.Size(44, 44)
        Me.lciBtnGravarApp.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnGravarApp.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnGravarApp.TextVisible = False
        '
        'lciTxtIdApp
        '
        Me.lciTxtIdApp.Control = Me.txtId
        Me.lciTxtIdApp.Location = New System.Drawing.Point(0, 23)
        Me.lciTxtIdApp.MaxSize = New System.Drawing.Size(44, 0)
        Me.lciTxtIdApp.MinSize = New System.Drawing.Size(44, 40)
        Me.lciTxtIdApp.Name = "lciTxtIdApp"
        Me.lciTxtIdApp.Size = New System.Drawing.Size(44, 44)
        Me.lciTxtIdApp.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtIdApp.Text = "ID"
        Me.lciTxtIdApp.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtIdApp.TextSize = New System.Drawing.Size(124, 13)
        Me.lciTxtIdApp.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciChkImprimirPedido
        '
        Me.lciChkImprimirPedido.Control = Me.chkImprimirPedidoApp
        Me.lciChkImprimirPedido.Location = New System.Drawing.Point(138, 107)
        Me.lciChkImprimirPedido.MaxSize = New System.Drawing.Size(121, 0)
        Me.lciChkImprimirPedido.MinSize = New System.Drawing.Size(121, 23)
        Me.lciChkImprimirPedido.Name = "lciChkImprimirPedido"
        Me.lciChkImprimirPedido.Size = New System.Drawing.Size(121, 23)
        Me.lciChkImprimirPedido.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkImprimirPedido.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkImprimirPedido.TextVisible = False
        '
        'lciChkImprimirExpedição
        '
        Me.lciChkImprimirExpedição.Control = Me.chkImprimirExpedicaoApp
        Me.lciChkImprimirExpedição.Location = New System.Drawing.Point(259, 107)
        Me.lciChkImprimirExpedição.MaxSize = New System.Drawing.Size(116, 0)
        Me.lciChkImprimirExpedição.MinSize = New System.Drawing.Size(116, 23)
        Me.lciChkImprimirExpedição.Name = "lciChkImprimirExpedição"
        Me.lciChkImprimirExpedição.Size = New System.Drawing.Size(116, 23)
        Me.lciChkImprimirExpedição.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkImprimirExpedição.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkImprimirExpedição.TextVisible = False
        '
        'lciGrdApp
        '
        Me.lciGrdApp.Control = Me.grdControlApp
        Me.lciGrdApp.Location = New System.Drawing.Point(0, 165)
        Me.lciGrdApp.MinSize = New System.Drawing.Size(1, 40)
        Me.lciGrdApp.Name = "lciGrdApp"
        Me.lciGrdApp.Size = New System.Drawing.Size(627, 383)
        Me.lciGrdApp.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrdApp.Text = "Excluir Configuração (Del)"
        Me.lciGrdApp.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdApp.TextSize = New System.Drawing.Size(124, 13)
        '
        'lciNaoControlaTaxa
        '
        Me.lciNaoControlaTaxa.Control = Me.chkNaoControlarTaxa
        Me.lciNaoControlaTaxa.Location = New System.Drawing.Point(375, 107)
        Me.lciNaoControlaTaxa.MinSize = New System.Drawing.Size(79, 23)
        Me.lciNaoControlaTaxa.Name = "lciNaoControlaTaxa"
        Me.lciNaoControlaTaxa.Size = New System.Drawing.Size(252, 23)
        Me.lciNaoControlaTaxa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNaoControlaTaxa.TextSize = New System.Drawing.Size(0, 0)
        Me.lciNaoControlaTaxa.TextVisible = False
        '
        'lciBtnNovo
        '
        Me.lciBtnNovo.Control = Me.btnNovo
        Me.lciBtnNovo.Location = New System.Drawing.Point(495, 23)
        Me.lciBtnNovo.MaxSize = New System.Drawing.Size(44, 0)
        Me.lciBtnNovo.MinSize = New System.Drawing.Size(44, 26)
        Me.lciBtnNovo.Name = "lciBtnNovo"
        Me.lciBtnNovo.Size = New System.Drawing.Size(44, 44)
        Me.lciBtnNovo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnNovo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnNovo.TextVisible = False
        '
        'lciBtnObterUserCode
        '
        Me.lciBtnObterUserCode.Control = Me.btnObterUserCode
        Me.lciBtnObterUserCode.Location = New System.Drawing.Point(583, 23)
        Me.lciBtnObterUserCode.MaxSize = New System.Drawing.Size(44, 44)
        Me.lciBtnObterUserCode.MinSize = New System.Drawing.Size(44, 44)
        Me.lciBtnObterUserCode.Name = "lciBtnObterUserCode"
        Me.lciBtnObterUserCode.Size = New System.Drawing.Size(44, 44)
        Me.lciBtnObterUserCode.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnObterUserCode.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnObterUserCode.TextVisible = False
        Me.lciBtnObterUserCode.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 130)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(627, 35)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkNaoNotificar
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(145, 23)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(145, 23)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(145, 23)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        Me.LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(165, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(462, 23)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.LabelControl1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(145, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(20, 23)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(20, 23)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(20, 23)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        Me.LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciTxtObs
        '
        Me.lciTxtObs.Control = Me.txtObs
        Me.lciTxtObs.Location = New System.Drawing.Point(0, 67)
        Me.lciTxtObs.Name = "lciTxtObs"
        Me.lciTxtObs.Size = New System.Drawing.Size(627, 40)
        Me.lciTxtObs.Text = "Observação"
        Me.lciTxtObs.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtObs.TextSize = New System.Drawing.Size(124, 13)
        Me.lciTxtObs.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'chkIntegracaoIfood
        '
        Me.chkIntegracaoIfood.Location = New System.Drawing.Point(339, 121)
        Me.chkIntegracaoIfood.Name = "chkIntegracaoIfood"
        Me.chkIntegracaoIfood.Properties.Caption = "Habilitar Integração App"
        Me.chkIntegracaoIfood.Size = New System.Drawing.Size(651, 19)
        Me.chkIntegracaoIfood.TabIndex = 12
        '
        'grpControleDeClube
        '
        Me.grpControleDeClube.Controls.Add(Me.lcBaseGrpControleDeClube)
        Me.grpControleDeClube.Location = New System.Drawing.Point(34, 144)
        Me.grpControleDeClube.Name = "grpControleDeClube"
        Me.grpControleDeClube.Size = New System.Drawing.Size(301, 82)
        Me.grpControleDeClube.TabIndex = 1
        Me.grpControleDeClube.Text = "Controle de Clube"
        '
        'lcBaseGrpControleDeClube
        '
        Me.lcBaseGrpControleDeClube.Controls.Add(Me.cboClube)
        Me.lcBaseGrpControleDeClube.Controls.Add(Me.txtClubeServidor)
        Me.lcBaseGrpControleDeClube.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseGrpControleDeClube.Location = New System.Drawing.Point(2, 20)
        Me.lcBaseGrpControleDeClube.Name = "lcBaseGrpControleDeClube"
        Me.lcBaseGrpControleDeClube.Root = Me.lcGrpBaseGrpControleDeClube
        Me.lcBaseGrpControleDeClube.Size = New System.Drawing.Size(297, 60)
        Me.lcBaseGrpControleDeClube.TabIndex = 0
        Me.lcBaseGrpControleDeClube.Text = "LayoutControl2"
        '
        'cboClube
        '
        Me.cboClube.EnterMoveNextControl = True
        Me.cboClube.Location = New System.Drawing.Point(12, 28)
        Me.cboClube.Name = "cboClube"
        Me.cboClube.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cboClube.Properties.Appearance.Options.UseBorderColor = True
        Me.cboClube.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboClube.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cboClube.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboClube.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cboClube.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cboClube.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboClube.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboClube.Size = New System.Drawing.Size(133, 20)
        Me.cboClube.StyleController = Me.lcBaseGrpControleDeClube
        Me.cboClube.TabIndex = 2
        '
        'txtClubeServidor
        '
        Me.txtClubeServidor.EnterMoveNextControl = True
        Me.txtClubeServidor.Location = New System.Drawing.Point(149, 28)
        Me.txtClubeServidor.Name = "txtClubeServidor"
        Me.txtClubeServidor.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.txtClubeServidor.Properties.Appearance.Options.UseBorderColor = True
        Me.txtClubeServidor.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtClubeServidor.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtClubeServidor.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtClubeServidor.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtClubeServidor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtClubeServidor.Size = New System.Drawing.Size(136, 20)
        Me.txtClubeServidor.StyleController = Me.lcBaseGrpControleDeClube
        Me.txtClubeServidor.TabIndex = 3
        '
        'lcGrpBaseGrpControleDeClube
        '
        Me.lcGrpBaseGrpControleDeClube.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseGrpControleDeClube.GroupBordersVisible = False
        Me.lcGrpBaseGrpControleDeClube.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCboClube, Me.lciTxtServidorClube})
        Me.lcGrpBaseGrpControleDeClube.Name = "lcGrpBaseGrpControleDeClube"
        Me.lcGrpBaseGrpControleDeClube.Size = New System.Drawing.Size(297, 60)
        Me.lcGrpBaseGrpControleDeClube.TextVisible = False
        '
        'lciCboClube
        '
        Me.lciCboClube.Control = Me.cboClube
        Me.lciCboClube.Location = New System.Drawing.Point(0, 0)
        Me.lciCboClube.Name = "lciCboClube"
        Me.lciCboClube.Size = New System.Drawing.Size(137, 40)
        Me.lciCboClube.Text = "Clube"
        Me.lciCboClube.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCboClube.TextSize = New System.Drawing.Size(53, 13)
        '
        'lciTxtServidorClube
        '
        Me.lciTxtServidorClube.Control = Me.txtClubeServidor
        Me.lciTxtServidorClube.Location = New System.Drawing.Point(137, 0)
        Me.lciTxtServidorClube.Name = "lciTxtServidorClube"
        Me.lciTxtServidorClube.Size = New System.Drawing.Size(140, 40)
        Me.lciTxtServidorClube.Text = "Ip Servidor"
        Me.lciTxtServidorClube.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtServidorClube.TextSize = New System.Drawing.Size(53, 13)
        '
        'chkControleClube
        '
        Me.chkControleClube.EnterMoveNextControl = True
        Me.chkControleClube.Location = New System.Drawing.Point(34, 121)
        Me.chkControleClube.Name = "chkControleClube"
        Me.chkControleClube.Properties.Caption = "Habilitar Controle de Clube"
        Me.chkControleClube.Size = New System.Drawing.Size(301, 19)
        Me.chkControleClube.TabIndex = 0
        '
        'chkBiArquivoAcumulado
        '
        Me.chkBiArquivoAcumulado.Location = New System.Drawing.Point(34, 145)
        Me.chkBiArquivoAcumulado.Name = "chkBiArquivoAcumulado"
        Me.chkBiArquivoAcumulado.Properties.Caption = "Acumula dados em arquivo unico."
        Me.chkBiArquivoAcumulado.Size = New System.Drawing.Size(956, 19)
        Me.chkBiArquivoAcumulado.TabIndex = 237
        '
        'btnDiretorioContas
        '
        Me.btnDiretorioContas.ImageOptions.Image = CType(resources.GetObject("btnDiretorioContas.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDiretorioContas.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnDiretorioContas.Location = New System.Drawing.Point(960, 288)
        Me.btnDiretorioContas.Name = "btnDiretorioContas"
        Me.btnDiretorioContas.Size = New System.Drawing.Size(30, 36)
        Me.btnDiretorioContas.TabIndex = 236
        Me.btnDiretorioContas.Text = "SimpleButton2"
        '
        'btnDiretorioCompras
        '
        Me.btnDiretorioCompras.ImageOptions.Image = CType(resources.GetObject("btnDiretorioCompras.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDiretorioCompras.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnDiretorioCompras.Location = New System.Drawing.Point(960, 248)
        Me.btnDiretorioCompras.Name = "btnDiretorioCompras"
        Me.btnDiretorioCompras.Size = New System.Drawing.Size(30, 36)
        Me.btnDiretorioCompras.TabIndex = 235
        '
        'lblCaminhoBiContas
        '
        Me.lblCaminhoBiContas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblCaminhoBiContas.Location = New System.Drawing.Point(34, 304)
        Me.lblCaminhoBiContas.Name = "lblCaminhoBiContas"
        Me.lblCaminhoBiContas.Size = New System.Drawing.Size(922, 20)
        Me.lblCaminhoBiContas.TabIndex = 234
        '
        'lblCaminhoBiCompras
        '
        Me.lblCaminhoBiCompras.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblCaminhoBiCompras.Location = New System.Drawing.Point(34, 264)
        Me.lblCaminhoBiCompras.Name = "lblCaminhoBiCompras"
        Me.lblCaminhoBiCompras.Size = New System.Drawing.Size(922, 20)
        Me.lblCaminhoBiCompras.TabIndex = 233
        '
        'cboLojasBi
        '
        Me.cboLojasBi.Location = New System.Drawing.Point(34, 184)
        Me.cboLojasBi.Name = "cboLojasBi"
        Me.cboLojasBi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboLojasBi.Size = New System.Drawing.Size(956, 20)
        Me.cboLojasBi.TabIndex = 232
        '
        'btnDiretorioBi
        '
        Me.btnDiretorioBi.ImageOptions.Image = CType(resources.GetObject("btnDiretorioBi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDiretorioBi.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        Me.btnDiretorioBi.Location = New System.Drawing.Point(960, 208)
        Me.btnDiretorioBi.Name = "btnDiretorioBi"
        Me.btnDiretorioBi.Size = New System.Drawing.Size(30, 36)
        Me.btnDiretorioBi.TabIndex = 230
        '
        'lblCaminhoBiVendas
        '
        Me.lblCaminhoBiVendas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblCaminhoBiVendas.Location = New System.Drawing.Point(34, 224)
        Me.lblCaminhoBiVendas.Name = "lblCaminhoBiVendas"
        Me.lblCaminhoBiVendas.Size = New System.Drawing.Size(922, 20)
        Me.lblCaminhoBiVendas.TabIndex = 229
        '
        'chkBiHabilita
        '
        Me.chkBiHabilita.Location = New System.Drawing.Point(34, 121)
        Me.chkBiHabilita.Name = "chkBiHabilita"
        Me.chkBiHabilita.Properties.Caption = "Habilita Exportação de Dados"
        Me.chkBiHabilita.Size = New System.Drawing.Size(956, 19)
        Me.chkBiHabilita.TabIndex = 228
        '
        'grpErp
        '
        Me.grpErp.Controls.Add(Me.lcBaseGrpErp)
        Me.grpErp.Location = New System.Drawing.Point(34, 144)
        Me.grpErp.Name = "grpErp"
        Me.grpErp.Size = New System.Drawing.Size(956, 150)
        Me.grpErp.TabIndex = 9
        Me.grpErp.Text = "ERP"
        '
        'lcBaseGrpErp
        '
        Me.lcBaseGrpErp.Controls.Add(Me.cboErpDataBase)
        Me.lcBaseGrpErp.Controls.Add(Me.btnIntegracaoDiretorio)
        Me.lcBaseGrpErp.Controls.Add(Me.txtErpSenha)
        Me.lcBaseGrpErp.Controls.Add(Me.txtErpUsuario)
        Me.lcBaseGrpErp.Controls.Add(Me.cboIntegracaoSoftware)
        Me.lcBaseGrpErp.Controls.Add(Me.txtIntegracaoServidor)
        Me.lcBaseGrpErp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseGrpErp.Location = New System.Drawing.Point(2, 20)
        Me.lcBaseGrpErp.Name = "lcBaseGrpErp"
        Me.lcBaseGrpErp.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(447, 259, 650, 400))
        Me.lcBaseGrpErp.Root = Me.lcGrpBaseGrpErp
        Me.lcBaseGrpErp.Size = New System.Drawing.Size(952, 128)
        Me.lcBaseGrpErp.TabIndex = 0
        Me.lcBaseGrpErp.Text = "LayoutControl2"
        '
        'cboErpDataBase
        '
        Me.cboErpDataBase.Location = New System.Drawing.Point(64, 52)
        Me.cboErpDataBase.Name = "cboErpDataBase"
        Me.cboErpDataBase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboErpDataBase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboErpDataBase.Size = New System.Drawing.Size(876, 20)
        Me.cboErpDataBase.StyleController = Me.lcBaseGrpErp
        Me.cboErpDataBase.TabIndex = 15
        '
        'btnIntegracaoDiretorio
        '
        Me.btnIntegracaoDiretorio.ImageOptions.Image = CType(resources.GetObject("btnIntegracaoDiretorio.ImageOptions.Image"), System.Drawing.Image)
        Me.btnIntegracaoDiretorio.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnIntegracaoDiretorio.Location = New System.Drawing.Point(320, 12)
        Me.btnIntegracaoDiretorio.Name = "btnIntegracaoDiretorio"
        Me.btnIntegracaoDiretorio.Size = New System.Drawing.Size(30, 36)
        Me.btnIntegracaoDiretorio.StyleController = Me.lcBaseGrpErp
        Me.btnIntegracaoDiretorio.TabIndex = 14
        '
        'txtErpSenha
        '
        Me.txtErpSenha.Location = New System.Drawing.Point(166, 92)
        Me.txtErpSenha.Name = "txtErpSenha"
        Me.txtErpSenha.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtErpSenha.Size = New System.Drawing.Size(150, 20)
        Me.txtErpSenha.StyleController = Me.lcBaseGrpErp
        Me.txtErpSenha.TabIndex = 13
        '
        'txtErpUsuario
        '
        Me.txtErpUsuario.Location = New System.Drawing.Point(12, 92)
        Me.txtErpUsuario.Name = "txtErpUsuario"
        Me.txtErpUsuario.Size = New System.Drawing.Size(150, 20)
        Me.txtErpUsuario.StyleController = Me.lcBaseGrpErp
        Me.txtErpUsuario.TabIndex = 12
        '
        'cboIntegracaoSoftware
        '
        Me.cboIntegracaoSoftware.EnterMoveNextControl = True
        Me.cboIntegracaoSoftware.Location = New System.Drawing.Point(12, 28)
        Me.cboIntegracaoSoftware.Name = "cboIntegracaoSoftware"
        Me.cboIntegracaoSoftware.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cboIntegracaoSoftware.Properties.Appearance.Options.UseBorderColor = True
        Me.cboIntegracaoSoftware.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboIntegracaoSoftware.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cboIntegracaoSoftware.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboIntegracaoSoftware.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cboIntegracaoSoftware.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cboIntegracaoSoftware.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboIntegracaoSoftware.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboIntegracaoSoftware.Size = New System.Drawing.Size(150, 20)
        Me.cboIntegracaoSoftware.StyleController = Me.lcBaseGrpErp
        Me.cboIntegracaoSoftware.TabIndex = 10
        '
        'txtIntegracaoServidor
        '
        Me.txtIntegracaoServidor.EnterMoveNextControl = True
        Me.txtIntegracaoServidor.Location = New System.Drawing.Point(166, 28)
        Me.txtIntegracaoServidor.Name = "txtIntegracaoServidor"
        Me.txtIntegracaoServidor.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.txtIntegracaoServidor.Properties.Appearance.Options.UseBorderColor = True
        Me.txtIntegracaoServidor.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtIntegracaoServidor.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtIntegracaoServidor.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtIntegracaoServidor.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtIntegracaoServidor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtIntegracaoServidor.Size = New System.Drawing.Size(150, 20)
        Me.txtIntegracaoServidor.StyleController = Me.lcBaseGrpErp
        Me.txtIntegracaoServidor.TabIndex = 11
        '
        'lcGrpBaseGrpErp
        '
        Me.lcGrpBaseGrpErp.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseGrpErp.GroupBordersVisible = False
        Me.lcGrpBaseGrpErp.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCboSoftwareErp, Me.lciTxtServidorErp, Me.lciErpSenha, Me.lciErpUsuario, Me.lciBtnIntegracaoDiretorio, Me.lciErpDataBase})
        Me.lcGrpBaseGrpErp.Name = "Root"
        Me.lcGrpBaseGrpErp.Size = New System.Drawing.Size(952, 128)
        Me.lcGrpBaseGrpErp.TextVisible = False
        '
        'lciCboSoftwareErp
        '
        Me.lciCboSoftwareErp.Control = Me.cboIntegracaoSoftware
        Me.lciCboSoftwareErp.Location = New System.Drawing.Point(0, 0)
        Me.lciCboSoftwareErp.MaxSize = New System.Drawing.Size(154, 40)
        Me.lciCboSoftwareErp.MinSize = New System.Drawing.Size(1, 40)
        Me.lciCboSoftwareErp.Name = "lciCboSoftwareErp"
        Me.lciCboSoftwareErp.Size = New System.Drawing.Size(154, 40)
        Me.lciCboSoftwareErp.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCboSoftwareErp.Text = "Software"
        Me.lciCboSoftwareErp.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCboSoftwareErp.TextSize = New System.Drawing.Size(49, 13)
        '
        'lciTxtServidorErp
        '
        Me.lciTxtServidorErp.Control = Me.txtIntegracaoServidor
        Me.lciTxtServidorErp.Location = New System.Drawing.Point(154, 0)
        Me.lciTxtServidorErp.MaxSize = New System.Drawing.Size(154, 40)
        Me.lciTxtServidorErp.MinSize = New System.Drawing.Size(154, 40)
        Me.lciTxtServidorErp.Name = "lciTxtServidorErp"
        Me.lciTxtServidorErp.Size = New System.Drawing.Size(154, 40)
        Me.lciTxtServidorErp.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtServidorErp.Text = "Entidade"
        Me.lciTxtServidorErp.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtServidorErp.TextSize = New System.Drawing.Size(49, 13)
        '
        'lciErpSenha
        '
        Me.lciErpSenha.Control = Me.txtErpSenha
        Me.lciErpSenha.Location = New System.Drawing.Point(154, 64)
        Me.lciErpSenha.MaxSize = New System.Drawing.Size(154, 40)
        Me.lciErpSenha.MinSize = New System.Drawing.Size(154, 24)
        Me.lciErpSenha.Name = "lciErpSenha"
        Me.lciErpSenha.Size = New System.Drawing.Size(778, 44)
        Me.lciErpSenha.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciErpSenha.Text = "Senha"
        Me.lciErpSenha.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciErpSenha.TextSize = New System.Drawing.Size(49, 13)
        '
        'lciErpUsuario
        '
        Me.lciErpUsuario.Control = Me.txtErpUsuario
        Me.lciErpUsuario.Location = New System.Drawing.Point(0, 64)
        Me.lciErpUsuario.MaxSize = New System.Drawing.Size(154, 40)
        Me.lciErpUsuario.MinSize = New System.Drawing.Size(154, 24)
        Me.lciErpUsuario.Name = "lciErpUsuario"
        Me.lciErpUsuario.Size = New System.Drawing.Size(154, 44)
        Me.lciErpUsuario.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciErpUsuario.Text = "Usuario"
        Me.lciErpUsuario.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciErpUsuario.TextSize = New System.Drawing.Size(49, 13)
        '
        'lciBtnIntegracaoDiretorio
        '
        Me.lciBtnIntegracaoDiretorio.Control = Me.btnIntegracaoDiretorio
        Me.lciBtnIntegracaoDiretorio.Location = New System.Drawing.Point(308, 0)
        Me.lciBtnIntegracaoDiretorio.MaxSize = New System.Drawing.Size(34, 0)
        Me.lciBtnIntegracaoDiretorio.MinSize = New System.Drawing.Size(34, 26)
        Me.lciBtnIntegracaoDiretorio.Name = "lciBtnIntegracaoDiretorio"
        Me.lciBtnIntegracaoDiretorio.Size = New System.Drawing.Size(624, 40)
        Me.lciBtnIntegracaoDiretorio.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnIntegracaoDiretorio.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnIntegracaoDiretorio.TextVisible = False
        Me.lciBtnIntegracaoDiretorio.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciErpDataBase
        '
        Me.lciErpDataBase.Control = Me.cboErpDataBase
        Me.lciErpDataBase.Location = New System.Drawing.Point(0, 40)
        Me.lciErpDataBase.Name = "lciErpDataBase"
        Me.lciErpDataBase.Size = New System.Drawing.Size(932, 24)
        Me.lciErpDataBase.Text = "Data Base"
        Me.lciErpDataBase.TextSize = New System.Drawing.Size(49, 13)
        Me.lciErpDataBase.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciChkERP
        '
        Me.lciChkERP.EnterMoveNextControl = True
        Me.lciChkERP.Location = New System.Drawing.Point(34, 121)
        Me.lciChkERP.Name = "lciChkERP"
        Me.lciChkERP.Properties.Caption = "Habilitar Integração ERP"
        Me.lciChkERP.Size = New System.Drawing.Size(956, 19)
        Me.lciChkERP.TabIndex = 8
        '
        'grpCatraca
        '
        Me.grpCatraca.Controls.Add(Me.lcBaseGrpCatraca)
        Me.grpCatraca.Location = New System.Drawing.Point(34, 144)
        Me.grpCatraca.Name = "grpCatraca"
        Me.grpCatraca.Size = New System.Drawing.Size(956, 125)
        Me.grpCatraca.TabIndex = 5
        Me.grpCatraca.Text = "Catraca"
        '
        'lcBaseGrpCatraca
        '
        Me.lcBaseGrpCatraca.Controls.Add(Me.btnCatracaCaminho)
        Me.lcBaseGrpCatraca.Controls.Add(Me.cboCatracaModelo)
        Me.lcBaseGrpCatraca.Controls.Add(Me.txtCatracaServidor)
        Me.lcBaseGrpCatraca.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseGrpCatraca.Location = New System.Drawing.Point(2, 20)
        Me.lcBaseGrpCatraca.Name = "lcBaseGrpCatraca"
        Me.lcBaseGrpCatraca.Root = Me.lcGrpBaseGrpCatraca
        Me.lcBaseGrpCatraca.Size = New System.Drawing.Size(952, 103)
        Me.lcBaseGrpCatraca.TabIndex = 0
        Me.lcBaseGrpCatraca.Text = "LayoutControl2"
        '
        'btnCatracaCaminho
        '
        Me.btnCatracaCaminho.ImageOptions.Image = CType(resources.GetObject("btnCatracaCaminho.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCatracaCaminho.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        Me.btnCatracaCaminho.Location = New System.Drawing.Point(910, 52)
        Me.btnCatracaCaminho.Name = "btnCatracaCaminho"
        Me.btnCatracaCaminho.Size = New System.Drawing.Size(30, 39)
        Me.btnCatracaCaminho.StyleController = Me.lcBaseGrpCatraca
        Me.btnCatracaCaminho.TabIndex = 8
        '
        'cboCatracaModelo
        '
        Me.cboCatracaModelo.EnterMoveNextControl = True
        Me.cboCatracaModelo.Location = New System.Drawing.Point(12, 28)
        Me.cboCatracaModelo.Name = "cboCatracaModelo"
        Me.cboCatracaModelo.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cboCatracaModelo.Properties.Appearance.Options.UseBorderColor = True
        Me.cboCatracaModelo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboCatracaModelo.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cboCatracaModelo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboCatracaModelo.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cboCatracaModelo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cboCatracaModelo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCatracaModelo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboCatracaModelo.Size = New System.Drawing.Size(928, 20)
        Me.cboCatracaModelo.StyleController = Me.lcBaseGrpCatraca
        Me.cboCatracaModelo.TabIndex = 6
        '
        'txtCatracaServidor
        '
        Me.txtCatracaServidor.EnterMoveNextControl = True
        Me.txtCatracaServidor.Location = New System.Drawing.Point(12, 68)
        Me.txtCatracaServidor.Name = "txtCatracaServidor"
        Me.txtCatracaServidor.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.txtCatracaServidor.Properties.Appearance.Options.UseBorderColor = True
        Me.txtCatracaServidor.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCatracaServidor.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtCatracaServidor.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCatracaServidor.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtCatracaServidor.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.White
        Me.txtCatracaServidor.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtCatracaServidor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtCatracaServidor.Properties.ReadOnly = True
        Me.txtCatracaServidor.Size = New System.Drawing.Size(894, 20)
        Me.txtCatracaServidor.StyleController = Me.lcBaseGrpCatraca
        Me.txtCatracaServidor.TabIndex = 7
        '
        'lcGrpBaseGrpCatraca
        '
        Me.lcGrpBaseGrpCatraca.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseGrpCatraca.GroupBordersVisible = False
        Me.lcGrpBaseGrpCatraca.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCboModeloCatraca, Me.lciTxtServidorCatraca, Me.LayoutControlItem2})
        Me.lcGrpBaseGrpCatraca.Name = "lcGrpBaseGrpCatraca"
        Me.lcGrpBaseGrpCatraca.Size = New System.Drawing.Size(952, 103)
        Me.lcGrpBaseGrpCatraca.TextVisible = False
        '
        'lciCboModeloCatraca
        '
        Me.lciCboModeloCatraca.Control = Me.cboCatracaModelo
        Me.lciCboModeloCatraca.Location = New System.Drawing.Point(0, 0)
        Me.lciCboModeloCatraca.Name = "lciCboModeloCatraca"
        Me.lciCboModeloCatraca.Size = New System.Drawing.Size(932, 40)
        Me.lciCboModeloCatraca.Text = "Modelo"
        Me.lciCboModeloCatraca.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCboModeloCatraca.TextSize = New System.Drawing.Size(86, 13)
        '
        'lciTxtServidorCatraca
        '
        Me.lciTxtServidorCatraca.Control = Me.txtCatracaServidor
        Me.lciTxtServidorCatraca.Location = New System.Drawing.Point(0, 40)
        Me.lciTxtServidorCatraca.Name = "lciTxtServidorCatraca"
        Me.lciTxtServidorCatraca.Size = New System.Drawing.Size(898, 43)
        Me.lciTxtServidorCatraca.Text = "Caminho Arquivos"
        Me.lciTxtServidorCatraca.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtServidorCatraca.TextSize = New System.Drawing.Size(86, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnCatracaCaminho
        Me.LayoutControlItem2.Location = New System.Drawing.Point(898, 40)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(34, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(34, 34)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(34, 43)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'chkCatraca
        '
        Me.chkCatraca.EnterMoveNextControl = True
        Me.chkCatraca.Location = New System.Drawing.Point(34, 121)
        Me.chkCatraca.Name = "chkCatraca"
        Me.chkCatraca.Properties.Caption = "Habilitar Catraca"
        Me.chkCatraca.Size = New System.Drawing.Size(956, 19)
        Me.chkCatraca.TabIndex = 4
        '
        'chkHabilitarFidelidade
        '
        Me.chkHabilitarFidelidade.Location = New System.Drawing.Point(34, 121)
        Me.chkHabilitarFidelidade.Name = "chkHabilitarFidelidade"
        Me.chkHabilitarFidelidade.Properties.Caption = "Habilitar Fidelidade"
        Me.chkHabilitarFidelidade.Size = New System.Drawing.Size(956, 19)
        Me.chkHabilitarFidelidade.TabIndex = 238
        '
        'cboAppFidelidade
        '
        Me.cboAppFidelidade.Location = New System.Drawing.Point(34, 183)
        Me.cboAppFidelidade.Name = "cboAppFidelidade"
        Me.cboAppFidelidade.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboAppFidelidade.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboAppFidelidade.Size = New System.Drawing.Size(956, 20)
        Me.cboAppFidelidade.TabIndex = 239
        '
        'txtFidelidadeChaveApi
        '
        Me.txtFidelidadeChaveApi.Location = New System.Drawing.Point(34, 263)
        Me.txtFidelidadeChaveApi.Name = "txtFidelidadeChaveApi"
        Me.txtFidelidadeChaveApi.Size = New System.Drawing.Size(956, 20)
        Me.txtFidelidadeChaveApi.TabIndex = 240
        '
        'txtFidelidadeUrl
        '
        Me.txtFidelidadeUrl.Location = New System.Drawing.Point(34, 223)
        Me.txtFidelidadeUrl.Name = "txtFidelidadeUrl"
        Me.txtFidelidadeUrl.Size = New System.Drawing.Size(956, 20)
        Me.txtFidelidadeUrl.TabIndex = 241
        '
        'cboFidelidadeBaseCalculo
        '
        Me.cboFidelidadeBaseCalculo.Location = New System.Drawing.Point(34, 303)
        Me.cboFidelidadeBaseCalculo.Name = "cboFidelidadeBaseCalculo"
        Me.cboFidelidadeBaseCalculo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboFidelidadeBaseCalculo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboFidelidadeBaseCalculo.Size = New System.Drawing.Size(956, 20)
        Me.cboFidelidadeBaseCalculo.TabIndex = 242
        '
        'cboFidelidadeTipoPontuacao
        '
        Me.cboFidelidadeTipoPontuacao.Location = New System.Drawing.Point(34, 343)
        Me.cboFidelidadeTipoPontuacao.Name = "cboFidelidadeTipoPontuacao"
        Me.cboFidelidadeTipoPontuacao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboFidelidadeTipoPontuacao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboFidelidadeTipoPontuacao.Size = New System.Drawing.Size(956, 20)
        Me.cboFidelidadeTipoPontuacao.TabIndex = 243
        '
        'chkFidelidadeCreditoAutomatico
        '
        Me.chkFidelidadeCreditoAutomatico.Location = New System.Drawing.Point(34, 144)
        Me.chkFidelidadeCreditoAutomatico.Name = "chkFidelidadeCreditoAutomatico"
        Me.chkFidelidadeCreditoAutomatico.Properties.Caption = "Gerar Crédito Automaticamente"
        Me.chkFidelidadeCreditoAutomatico.Size = New System.Drawing.Size(956, 19)
        Me.chkFidelidadeCreditoAutomatico.TabIndex = 244
        '
        'lcGrpBase
        '
        Me.lcGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBase.GroupBordersVisible = False
        Me.lcGrpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciLblIntegracao, Me.lciLblConfiguracao, Me.lciBtnSalvar, Me.SimpleSeparator1, Me.EmptySpaceItem7, Me.lciIconeIntegracao, Me.tbIntegracao})
        Me.lcGrpBase.Name = "Root"
        Me.lcGrpBase.Padding = New DevExpress.XtraLayout.Utils.Padding(20, 20, 20, 20)
        Me.lcGrpBase.Size = New System.Drawing.Size(1024, 768)
        Me.lcGrpBase.TextVisible = False
        '
        'lciLblIntegracao
        '
        Me.lciLblIntegracao.Control = Me.lblIntegracao
        Me.lciLblIntegracao.CustomizationFormText = "LayoutControlItem7"
        Me.lciLblIntegracao.Location = New System.Drawing.Point(44, 0)
        Me.lciLblIntegracao.Name = "lciLblIntegracao"
        Me.lciLblIntegracao.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.lciLblIntegracao.Size = New System.Drawing.Size(130, 53)
        Me.lciLblIntegracao.Text = "LayoutControlItem7"
        Me.lciLblIntegracao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblIntegracao.TextVisible = False
        '
        'lciLblConfiguracao
        '
        Me.lciLblConfiguracao.Control = Me.lblConfigurar
        Me.lciLblConfiguracao.CustomizationFormText = "LayoutControlItem6"
        Me.lciLblConfiguracao.Location = New System.Drawing.Point(174, 0)
        Me.lciLblConfiguracao.Name = "lciLblConfiguracao"
        Me.lciLblConfiguracao.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.lciLblConfiguracao.Size = New System.Drawing.Size(109, 53)
        Me.lciLblConfiguracao.Text = "LayoutControlItem6"
        Me.lciLblConfiguracao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblConfiguracao.TextVisible = False
        '
        'lciBtnSalvar
        '
        Me.lciBtnSalvar.Control = Me.btnSalvar
        Me.lciBtnSalvar.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.lciBtnSalvar.CustomizationFormText = "LayoutControlItem18"
        Me.lciBtnSalvar.Location = New System.Drawing.Point(283, 0)
        Me.lciBtnSalvar.MaxSize = New System.Drawing.Size(154, 0)
        Me.lciBtnSalvar.MinSize = New System.Drawing.Size(154, 44)
        Me.lciBtnSalvar.Name = "lciBtnSalvar"
        Me.lciBtnSalvar.Size = New System.Drawing.Size(701, 53)
        Me.lciBtnSalvar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnSalvar.Text = "LayoutControlItem18"
        Me.lciBtnSalvar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnSalvar.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 53)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(984, 2)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 55)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(984, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciIconeIntegracao
        '
        Me.lciIconeIntegracao.Control = Me.btnIconeIntegracao
        Me.lciIconeIntegracao.CustomizationFormText = "LayoutControlItem8"
        Me.lciIconeIntegracao.Location = New System.Drawing.Point(0, 0)
        Me.lciIconeIntegracao.Name = "lciIconeIntegracao"
        Me.lciIconeIntegracao.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.lciIconeIntegracao.Size = New System.Drawing.Size(44, 53)
        Me.lciIconeIntegracao.Text = "LayoutControlItem8"
        Me.lciIconeIntegracao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciIconeIntegracao.TextVisible = False
        '
        'tbIntegracao
        '
        Me.tbIntegracao.CustomizationFormText = "Integração"
        Me.tbIntegracao.Location = New System.Drawing.Point(0, 65)
        Me.tbIntegracao.Name = "tbIntegracao"
        Me.tbIntegracao.SelectedTabPage = Me.LayoutControlGroup1
        Me.tbIntegracao.SelectedTabPageIndex = 0
        Me.tbIntegracao.Size = New System.Drawing.Size(984, 663)
        Me.tbIntegracao.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.LayoutControlGroup2, Me.lcgFidelidade, Me.LayoutControlGroup7})
        Me.tbIntegracao.Text = "Integração"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciChkControleDeClube, Me.lciChkIfood, Me.lciGrpControleDeclube, Me.lciGrpIfood})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(960, 617)
        Me.LayoutControlGroup1.Text = "Marketplace"
        '
        'lciChkControleDeClube
        '
        Me.lciChkControleDeClube.Control = Me.chkControleClube
        Me.lciChkControleDeClube.Location = New System.Drawing.Point(0, 0)
        Me.lciChkControleDeClube.Name = "lciChkControleDeClube"
        Me.lciChkControleDeClube.Size = New System.Drawing.Size(305, 23)
        Me.lciChkControleDeClube.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkControleDeClube.TextVisible = False
        Me.lciChkControleDeClube.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciChkIfood
        '
        Me.lciChkIfood.Control = Me.chkIntegracaoIfood
        Me.lciChkIfood.Location = New System.Drawing.Point(305, 0)
        Me.lciChkIfood.Name = "lciChkIfood"
        Me.lciChkIfood.Size = New System.Drawing.Size(655, 23)
        Me.lciChkIfood.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkIfood.TextVisible = False
        Me.lciChkIfood.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciGrpControleDeclube
        '
        Me.lciGrpControleDeclube.Control = Me.grpControleDeClube
        Me.lciGrpControleDeclube.Location = New System.Drawing.Point(0, 23)
        Me.lciGrpControleDeclube.MaxSize = New System.Drawing.Size(0, 86)
        Me.lciGrpControleDeclube.MinSize = New System.Drawing.Size(142, 86)
        Me.lciGrpControleDeclube.Name = "lciGrpControleDeclube"
        Me.lciGrpControleDeclube.Size = New System.Drawing.Size(305, 594)
        Me.lciGrpControleDeclube.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrpControleDeclube.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrpControleDeclube.TextVisible = False
        Me.lciGrpControleDeclube.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciGrpIfood
        '
        Me.lciGrpIfood.Control = Me.grpIfood
        Me.lciGrpIfood.Location = New System.Drawing.Point(305, 23)
        Me.lciGrpIfood.MinSize = New System.Drawing.Size(214, 110)
        Me.lciGrpIfood.Name = "lciGrpIfood"
        Me.lciGrpIfood.Size = New System.Drawing.Size(655, 594)
        Me.lciGrpIfood.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrpIfood.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrpIfood.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGrpCatraca, Me.lciChkCatraca})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(960, 617)
        Me.LayoutControlGroup3.Text = "Catracas"
        '
        'lciGrpCatraca
        '
        Me.lciGrpCatraca.Control = Me.grpCatraca
        Me.lciGrpCatraca.Location = New System.Drawing.Point(0, 23)
        Me.lciGrpCatraca.MaxSize = New System.Drawing.Size(0, 129)
        Me.lciGrpCatraca.MinSize = New System.Drawing.Size(198, 129)
        Me.lciGrpCatraca.Name = "lciGrpCatraca"
        Me.lciGrpCatraca.Size = New System.Drawing.Size(960, 594)
        Me.lciGrpCatraca.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrpCatraca.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrpCatraca.TextVisible = False
        '
        'lciChkCatraca
        '
        Me.lciChkCatraca.Control = Me.chkCatraca
        Me.lciChkCatraca.Location = New System.Drawing.Point(0, 0)
        Me.lciChkCatraca.Name = "lciChkCatraca"
        Me.lciChkCatraca.Size = New System.Drawing.Size(960, 23)
        Me.lciChkCatraca.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkCatraca.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGrpERP, Me.lciChkIntegracaoErp})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(960, 617)
        Me.LayoutControlGroup4.Text = "ERP"
        '
        'lciGrpERP
        '
        Me.lciGrpERP.Control = Me.grpErp
        Me.lciGrpERP.Location = New System.Drawing.Point(0, 23)
        Me.lciGrpERP.MaxSize = New System.Drawing.Size(0, 154)
        Me.lciGrpERP.MinSize = New System.Drawing.Size(300, 87)
        Me.lciGrpERP.Name = "lciGrpERP"
        Me.lciGrpERP.Size = New System.Drawing.Size(960, 594)
        Me.lciGrpERP.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrpERP.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrpERP.TextVisible = False
        '
        'lciChkIntegracaoErp
        '
        Me.lciChkIntegracaoErp.Control = Me.lciChkERP
        Me.lciChkIntegracaoErp.CustomizationFormText = "lciChkERP"
        Me.lciChkIntegracaoErp.Location = New System.Drawing.Point(0, 0)
        Me.lciChkIntegracaoErp.Name = "lciChkIntegracaoErp"
        Me.lciChkIntegracaoErp.Size = New System.Drawing.Size(960, 23)
        Me.lciChkIntegracaoErp.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkIntegracaoErp.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem7, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.EmptySpaceItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(960, 617)
        Me.LayoutControlGroup2.Text = "Dados"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkBiHabilita
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(79, 23)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(960, 24)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.cboLojasBi
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 47)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(153, 40)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(960, 40)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Empresas"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(134, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.lblCaminhoBiVendas
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 87)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(70, 40)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(926, 40)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Diretório gravação Vendas"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(134, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnDiretorioBi
        Me.LayoutControlItem6.Location = New System.Drawing.Point(926, 87)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(34, 0)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(34, 26)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(34, 40)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.lblCaminhoBiCompras
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 127)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(70, 40)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(926, 40)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "Diretório gravação Compras"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(134, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.lblCaminhoBiContas
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 167)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(70, 40)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(926, 40)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Diretório gravação Contas"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(134, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.btnDiretorioCompras
        Me.LayoutControlItem10.Location = New System.Drawing.Point(926, 127)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(34, 0)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(34, 26)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(34, 40)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.btnDiretorioContas
        Me.LayoutControlItem11.Location = New System.Drawing.Point(926, 167)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(34, 0)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(34, 26)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(34, 40)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.chkBiArquivoAcumulado
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(1, 23)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(960, 23)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 207)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(960, 410)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFidelidade
        '
        Me.lcgFidelidade.CustomizationFormText = "Fidelidade"
        Me.lcgFidelidade.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.lblAppFidelidade, Me.lblChaveApi, Me.lblBaseCalculo, Me.lblTipoPontuacao, Me.ldlUrl, Me.LayoutControlItem14})
        Me.lcgFidelidade.Location = New System.Drawing.Point(0, 0)
        Me.lcgFidelidade.Name = "lcgFidelidade"
        Me.lcgFidelidade.Size = New System.Drawing.Size(960, 617)
        Me.lcgFidelidade.Text = "Fidelidade"
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.chkHabilitarFidelidade
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(960, 23)
        Me.LayoutControlItem13.Text = "Habilitar Fidelidade"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'lblAppFidelidade
        '
        Me.lblAppFidelidade.Control = Me.cboAppFidelidade
        Me.lblAppFidelidade.Location = New System.Drawing.Point(0, 46)
        Me.lblAppFidelidade.Name = "lblAppFidelidade"
        Me.lblAppFidelidade.Size = New System.Drawing.Size(960, 40)
        Me.lblAppFidelidade.Text = "App Fidelidade"
        Me.lblAppFidelidade.TextLocation = DevExpress.Utils.Locations.Top
        Me.lblAppFidelidade.TextSize = New System.Drawing.Size(134, 13)
        '
        'lblChaveApi
        '
        Me.lblChaveApi.Control = Me.txtFidelidadeChaveApi
        Me.lblChaveApi.Location = New System.Drawing.Point(0, 126)
        Me.lblChaveApi.Name = "lblChaveApi"
        Me.lblChaveApi.Size = New System.Drawing.Size(960, 40)
        Me.lblChaveApi.Text = "Chave Api"
        Me.lblChaveApi.TextLocation = DevExpress.Utils.Locations.Top
        Me.lblChaveApi.TextSize = New System.Drawing.Size(134, 13)
        '
        'lblBaseCalculo
        '
        Me.lblBaseCalculo.Control = Me.cboFidelidadeBaseCalculo
        Me.lblBaseCalculo.Location = New System.Drawing.Point(0, 166)
        Me.lblBaseCalculo.Name = "lblBaseCalculo"
        Me.lblBaseCalculo.Size = New System.Drawing.Size(960, 40)
        Me.lblBaseCalculo.Text = "Base Calcaulo"
        Me.lblBaseCalculo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lblBaseCalculo.TextSize = New System.Drawing.Size(134, 13)
        '
        'lblTipoPontuacao
        '
        Me.lblTipoPontuacao.Control = Me.cboFidelidadeTipoPontuacao
        Me.lblTipoPontuacao.Location = New System.Drawing.Point(0, 206)
        Me.lblTipoPontuacao.Name = "lblTipoPontuacao"
        Me.lblTipoPontuacao.Size = New System.Drawing.Size(960, 411)
        Me.lblTipoPontuacao.Text = "Tipo Pontuação"
        Me.lblTipoPontuacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lblTipoPontuacao.TextSize = New System.Drawing.Size(134, 13)
        '
        'ldlUrl
        '
        Me.ldlUrl.Control = Me.txtFidelidadeUrl
        Me.ldlUrl.Location = New System.Drawing.Point(0, 86)
        Me.ldlUrl.Name = "ldlUrl"
        Me.ldlUrl.Size = New System.Drawing.Size(960, 40)
        Me.ldlUrl.Text = "Url"
        Me.ldlUrl.TextLocation = DevExpress.Utils.Locations.Top
        Me.ldlUrl.TextSize = New System.Drawing.Size(134, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.chkFidelidadeCreditoAutomatico
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(960, 23)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15, Me.EmptySpaceItem4, Me.lciEmpresa, Me.EmptySpaceItem6, Me.lciChaveKey, Me.LayoutControlItem17, Me.lciBtnAtualizar, Me.lciSolicitarVeiculo})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(960, 617)
        Me.LayoutControlGroup7.Text = "Valet"
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.chkValetHabilitar
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(170, 23)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 183)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(357, 434)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciEmpresa
        '
        Me.lciEmpresa.Control = Me.cboEmpresaValet
        Me.lciEmpresa.CustomizationFormText = "Empresa"
        Me.lciEmpresa.Location = New System.Drawing.Point(0, 23)
        Me.lciEmpresa.Name = "lciEmpresa"
        Me.lciEmpresa.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.lciEmpresa.Size = New System.Drawing.Size(357, 48)
        Me.lciEmpresa.Text = "Empresa"
        Me.lciEmpresa.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciEmpresa.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciEmpresa.TextSize = New System.Drawing.Size(41, 13)
        Me.lciEmpresa.TextToControlDistance = 5
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(357, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(603, 617)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciChaveKey
        '
        Me.lciChaveKey.Control = Me.txtChaveKey
        Me.lciChaveKey.Location = New System.Drawing.Point(0, 117)
        Me.lciChaveKey.Name = "lciChaveKey"
        Me.lciChaveKey.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.lciChaveKey.Size = New System.Drawing.Size(228, 66)
        Me.lciChaveKey.Text = "X_API_KEY"
        Me.lciChaveKey.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciChaveKey.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciChaveKey.TextSize = New System.Drawing.Size(53, 13)
        Me.lciChaveKey.TextToControlDistance = 5
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.chkComprovanteValet
        Me.LayoutControlItem17.Location = New System.Drawing.Point(170, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(187, 23)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'lciBtnAtualizar
        '
        Me.lciBtnAtualizar.Control = Me.btnAtualizarConvenio
        Me.lciBtnAtualizar.Location = New System.Drawing.Point(228, 117)
        Me.lciBtnAtualizar.MinSize = New System.Drawing.Size(105, 66)
        Me.lciBtnAtualizar.Name = "lciBtnAtualizar"
        Me.lciBtnAtualizar.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 0, 0, 0)
        Me.lciBtnAtualizar.Size = New System.Drawing.Size(129, 66)
        Me.lciBtnAtualizar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnAtualizar.Text = "Atualizar Convênios"
        Me.lciBtnAtualizar.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciBtnAtualizar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnAtualizar.TextToControlDistance = 0
        Me.lciBtnAtualizar.TextVisible = False
        '
        'lciSolicitarVeiculo
        '
        Me.lciSolicitarVeiculo.Control = Me.cboSolicitarVeiculo
        Me.lciSolicitarVeiculo.Location = New System.Drawing.Point(0, 71)
        Me.lciSolicitarVeiculo.Name = "lciSolicitarVeiculo"
        Me.lciSolicitarVeiculo.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.lciSolicitarVeiculo.Size = New System.Drawing.Size(357, 46)
        Me.lciSolicitarVeiculo.Text = "Solicitar Veículo"
        Me.lciSolicitarVeiculo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSolicitarVeiculo.TextSize = New System.Drawing.Size(134, 13)
        '
        'txtNomeLoja
        '
        Me.txtNomeLoja.Location = New System.Drawing.Point(418, 51)
        Me.txtNomeLoja.Name = "txtNomeLoja"
        Me.txtNomeLoja.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNomeLoja.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNomeLoja.Size = New System.Drawing.Size(85, 20)
        Me.txtNomeLoja.TabIndex = 34
        '
        'lciTxtNomeLoja
        '
        Me.lciTxtNomeLoja.Control = Me.txtNomeLoja
        Me.lciTxtNomeLoja.Location = New System.Drawing.Point(406, 23)
        Me.lciTxtNomeLoja.MinSize = New System.Drawing.Size(84, 40)
        Me.lciTxtNomeLoja.Name = "lciTxtNomeLoja"
        Me.lciTxtNomeLoja.Size = New System.Drawing.Size(89, 44)
        Me.lciTxtNomeLoja.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtNomeLoja.Text = "Nome da Loja"
        Me.lciTxtNomeLoja.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtNomeLoja.TextSize = New System.Drawing.Size(124, 13)
        '
        'frm_integracao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.Controls.Add(Me.lcBase)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_integracao"
        Me.ShowInTaskbar = False
        Me.Text = "frm_integracao"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.chkValetHabilitar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEmpresaValet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChaveKey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkComprovanteValet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSolicitarVeiculo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpIfood, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpIfood.ResumeLayout(False)
        CType(Me.lcBaseGrpIfood, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseGrpIfood.ResumeLayout(False)
        CType(Me.txtObs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNaoNotificar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNaoControlarTaxa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImprimirExpedicaoApp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImprimirPedidoApp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlApp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewApp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAppEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIfoodMerchantId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIfoodImportacaoAutomatica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIfoodPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIfoodUserName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBaseGrpIfood, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtIfoodUserName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtIfoodPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkIfoodImportacaoAutomatica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtIfoodMerchantId, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbEmpresaApp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnGravarApp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtIdApp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkImprimirPedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkImprimirExpedição, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdApp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNaoControlaTaxa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnObterUserCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtObs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIntegracaoIfood.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpControleDeClube, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpControleDeClube.ResumeLayout(False)
        CType(Me.lcBaseGrpControleDeClube, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseGrpControleDeClube.ResumeLayout(False)
        CType(Me.cboClube.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClubeServidor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBaseGrpControleDeClube, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCboClube, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtServidorClube, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkControleClube.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBiArquivoAcumulado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboLojasBi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBiHabilita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpErp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpErp.ResumeLayout(False)
        CType(Me.lcBaseGrpErp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseGrpErp.ResumeLayout(False)
        CType(Me.cboErpDataBase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErpSenha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErpUsuario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboIntegracaoSoftware.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIntegracaoServidor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBaseGrpErp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCboSoftwareErp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtServidorErp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciErpSenha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciErpUsuario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnIntegracaoDiretorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciErpDataBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkERP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpCatraca, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCatraca.ResumeLayout(False)
        CType(Me.lcBaseGrpCatraca, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseGrpCatraca.ResumeLayout(False)
        CType(Me.cboCatracaModelo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCatracaServidor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBaseGrpCatraca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCboModeloCatraca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtServidorCatraca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCatraca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHabilitarFidelidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboAppFidelidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFidelidadeChaveApi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFidelidadeUrl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFidelidadeBaseCalculo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFidelidadeTipoPontuacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFidelidadeCreditoAutomatico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblIntegracao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblConfiguracao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnSalvar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciIconeIntegracao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbIntegracao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkControleDeClube, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkIfood, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrpControleDeclube, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrpIfood, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrpCatraca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkCatraca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrpERP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkIntegracaoErp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgFidelidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAppFidelidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblChaveApi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBaseCalculo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTipoPontuacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ldlUrl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChaveKey, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnAtualizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSolicitarVeiculo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomeLoja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtNomeLoja, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
