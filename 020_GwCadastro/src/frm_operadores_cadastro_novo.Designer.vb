Partial Class frm_operadores_cadastro_novo
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_operadores_cadastro_novo))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAdicionarContatos = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.btnExcluirContatos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSenha = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rbnGrpNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnGrpGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnGrpExcluir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnGrpContatos = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnGrpBtnSenha = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnGrpVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.txtCodigoOperador = New DevExpress.XtraEditors.TextEdit()
        Me.lcBaseGrpDadosPessoais = New DevExpress.XtraLayout.LayoutControl()
        Me.lblBiometria = New System.Windows.Forms.Label()
        Me.btnBiometria = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExcluirFoto = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCamera = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAbrirCaminhoFoto = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbTipoContrato = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtNome = New DevExpress.XtraEditors.TextEdit()
        Me.txtSobreNome = New DevExpress.XtraEditors.TextEdit()
        Me.cmbCargo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.pctFotoFuncionario = New DevExpress.XtraEditors.PictureEdit()
        Me.cmbPerfil = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dtpDataNascimento = New DevExpress.XtraEditors.DateEdit()
        Me.lcGrpDadosPessoais = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTxtCodigoOperador = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNomeOperador = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSobrenomeOperador = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPctFoto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbTipoContrato = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbPerfil = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbCargo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbDataAniversario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnAbrirCaminhoFoto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblBiometria = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnBiometria = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseContatos = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlContatos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewContatos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtPortaSmtp = New DevExpress.XtraEditors.TextEdit()
        Me.chkAutenticacaoSmtp = New DevExpress.XtraEditors.CheckEdit()
        Me.txtSenhaSmtp = New DevExpress.XtraEditors.TextEdit()
        Me.txtSmtp = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.txtRedeSocial = New DevExpress.XtraEditors.TextEdit()
        Me.txtRamalContato = New DevExpress.XtraEditors.TextEdit()
        Me.txtTelefoneContato = New DevExpress.XtraEditors.TextEdit()
        Me.txtDddContato = New DevExpress.XtraEditors.TextEdit()
        Me.lcGrpContatos = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciRedeSocial = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSmtp = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdControlContatos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSenhaSmtp = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAutenticacaoSmtp = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPortaSmtp = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDddTelContato = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTelefoneContato = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciRamalContato = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEmail = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtCpf = New DevExpress.XtraEditors.TextEdit()
        Me.lcBaseGrpDocumentos = New DevExpress.XtraLayout.LayoutControl()
        Me.txtCarteira = New DevExpress.XtraEditors.TextEdit()
        Me.txtRg = New DevExpress.XtraEditors.TextEdit()
        Me.txtCnh = New DevExpress.XtraEditors.TextEdit()
        Me.dtpDateAdmissao = New DevExpress.XtraEditors.DateEdit()
        Me.dtpDataDispensa = New DevExpress.XtraEditors.DateEdit()
        Me.lcGrpDocumentos = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciRg = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCpf = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbDataAdmissao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCarteira = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCnh = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataDesligamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtObservacao = New DevExpress.XtraEditors.MemoEdit()
        Me.cmbSetor = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcBaseGrpFinanceiro = New DevExpress.XtraLayout.LayoutControl()
        Me.txtSalario = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPontos = New DevExpress.XtraEditors.TextEdit()
        Me.lcGrpFinanceiro = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTxtPlano1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtPlano2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtPlano3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtPlano4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtPontos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtSlarioProlabore = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtSetorComissao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpControlEndereco = New DevExpress.XtraEditors.GroupControl()
        Me.lcBaseEndereco = New DevExpress.XtraLayout.LayoutControl()
        Me.btnBuscarCep = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCep = New DevExpress.XtraEditors.TextEdit()
        Me.txtEndereco = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumero = New DevExpress.XtraEditors.TextEdit()
        Me.txtComplemento = New DevExpress.XtraEditors.TextEdit()
        Me.txtBairro = New DevExpress.XtraEditors.TextEdit()
        Me.txtCidade = New DevExpress.XtraEditors.TextEdit()
        Me.cmbEstado = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcGrpEndereco = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCep = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEndereco = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNumero = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciComplemento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBairro = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCidade = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEstado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBuscarCep = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpControlContatos = New DevExpress.XtraEditors.GroupControl()
        Me.lcGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpDadosPessoais = New DevExpress.XtraEditors.GroupControl()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpFinanceiro = New DevExpress.XtraEditors.GroupControl()
        Me.lciObservacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrpEndereco = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrpContatos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpDocumetos = New DevExpress.XtraEditors.GroupControl()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.rpgOperadoresLive = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnOperadoresLive = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoOperador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseGrpDadosPessoais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseGrpDadosPessoais.SuspendLayout()
        CType(Me.cmbTipoContrato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSobreNome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCargo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctFotoFuncionario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPerfil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataNascimento.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataNascimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpDadosPessoais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCodigoOperador, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNomeOperador, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSobrenomeOperador, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPctFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbTipoContrato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbPerfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbCargo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbDataAniversario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnAbrirCaminhoFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblBiometria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnBiometria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseContatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseContatos.SuspendLayout()
        CType(Me.grdControlContatos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewContatos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPortaSmtp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutenticacaoSmtp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSenhaSmtp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmtp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRedeSocial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRamalContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefoneContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDddContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpContatos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRedeSocial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSmtp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdControlContatos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSenhaSmtp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAutenticacaoSmtp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPortaSmtp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDddTelContato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTelefoneContato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRamalContato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCpf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseGrpDocumentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseGrpDocumentos.SuspendLayout()
        CType(Me.txtCarteira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCnh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDateAdmissao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDateAdmissao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataDispensa.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataDispensa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpDocumentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCpf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbDataAdmissao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCarteira, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCnh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataDesligamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSetor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseGrpFinanceiro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseGrpFinanceiro.SuspendLayout()
        CType(Me.txtSalario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPontos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpFinanceiro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtPlano1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtPlano2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtPlano3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtPlano4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtPontos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtSlarioProlabore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtSetorComissao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpControlEndereco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpControlEndereco.SuspendLayout()
        CType(Me.lcBaseEndereco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseEndereco.SuspendLayout()
        CType(Me.txtCep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndereco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComplemento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBairro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEstado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpEndereco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEndereco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNumero, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciComplemento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBairro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEstado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBuscarCep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpControlContatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpControlContatos.SuspendLayout()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDadosPessoais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDadosPessoais.SuspendLayout()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpFinanceiro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFinanceiro.SuspendLayout()
        CType(Me.lciObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrpEndereco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrpContatos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDocumetos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDocumetos.SuspendLayout()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[False]
        '
        '
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnGravar, Me.btnVoltar, Me.btnExcluir, Me.btnAdicionarContatos, Me.lblEmpresa, Me.btnExcluirContatos, Me.btnSenha, Me.btnOperadoresLive})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 10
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
        Me.RibbonControl1.Size = New System.Drawing.Size(1030, 77)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btnNovo.Id = 1
        Me.btnNovo.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources._new
        Me.btnNovo.LargeWidth = 60
        Me.btnNovo.Name = "btnNovo"
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Inserir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGravar.Id = 2
        Me.btnGravar.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources.save
        Me.btnGravar.LargeWidth = 60
        Me.btnGravar.Name = "btnGravar"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Sair" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Id = 3
        Me.btnVoltar.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources.voltar
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        Me.btnExcluir.Id = 4
        Me.btnExcluir.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources.excluir
        Me.btnExcluir.Name = "btnExcluir"
        '
        'btnAdicionarContatos
        '
        Me.btnAdicionarContatos.Caption = "Adicionar Contato" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btnAdicionarContatos.Enabled = False
        Me.btnAdicionarContatos.Id = 5
        Me.btnAdicionarContatos.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources.adicionaContato_48
        Me.btnAdicionarContatos.Name = "btnAdicionarContatos"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Id = 6
        Me.lblEmpresa.ImageOptions.Image = CType(resources.GetObject("lblEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.lblEmpresa.ImageOptions.LargeImage = CType(resources.GetObject("lblEmpresa.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        '
        'btnExcluirContatos
        '
        Me.btnExcluirContatos.Caption = "Exclui Contato" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F8)"
        Me.btnExcluirContatos.Enabled = False
        Me.btnExcluirContatos.Id = 7
        Me.btnExcluirContatos.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources.removeContato_48
        Me.btnExcluirContatos.Name = "btnExcluirContatos"
        '
        'btnSenha
        '
        Me.btnSenha.Caption = "Senha"
        Me.btnSenha.Id = 8
        Me.btnSenha.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources.senha_32
        Me.btnSenha.Name = "btnSenha"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rbnGrpNovo, Me.rbnGrpGravar, Me.rbnGrpExcluir, Me.rbnGrpContatos, Me.rbnGrpBtnSenha, Me.rpgOperadoresLive, Me.rbnGrpVoltar})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'rbnGrpNovo
        '
        Me.rbnGrpNovo.AllowTextClipping = False
        Me.rbnGrpNovo.ItemLinks.Add(Me.btnNovo)
        Me.rbnGrpNovo.Name = "rbnGrpNovo"
        Me.rbnGrpNovo.ShowCaptionButton = False
        '
        'rbnGrpGravar
        '
        Me.rbnGrpGravar.AllowTextClipping = False
        Me.rbnGrpGravar.ItemLinks.Add(Me.btnGravar)
        Me.rbnGrpGravar.Name = "rbnGrpGravar"
        Me.rbnGrpGravar.ShowCaptionButton = False
        '
        'rbnGrpExcluir
        '
        Me.rbnGrpExcluir.AllowTextClipping = False
        Me.rbnGrpExcluir.ItemLinks.Add(Me.btnExcluir)
        Me.rbnGrpExcluir.Name = "rbnGrpExcluir"
        Me.rbnGrpExcluir.ShowCaptionButton = False
        '
        'rbnGrpContatos
        '
        Me.rbnGrpContatos.AllowTextClipping = False
        Me.rbnGrpContatos.ItemLinks.Add(Me.btnAdicionarContatos)
        Me.rbnGrpContatos.Name = "rbnGrpContatos"
        Me.rbnGrpContatos.ShowCaptionButton = False
        Me.rbnGrpContatos.Visible = False
        '
        'rbnGrpBtnSenha
        '
        Me.rbnGrpBtnSenha.AllowTextClipping = False
        Me.rbnGrpBtnSenha.ItemLinks.Add(Me.btnSenha)
        Me.rbnGrpBtnSenha.Name = "rbnGrpBtnSenha"
        Me.rbnGrpBtnSenha.ShowCaptionButton = False
        '
        'rbnGrpVoltar
        '
        Me.rbnGrpVoltar.AllowTextClipping = False
        Me.rbnGrpVoltar.ItemLinks.Add(Me.btnVoltar)
        Me.rbnGrpVoltar.Name = "rbnGrpVoltar"
        Me.rbnGrpVoltar.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 666)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1030, 27)
        '
        'txtCodigoOperador
        '
        Me.txtCodigoOperador.EnterMoveNextControl = True
        Me.txtCodigoOperador.Location = New System.Drawing.Point(2, 18)
        Me.txtCodigoOperador.MenuManager = Me.RibbonControl1
        Me.txtCodigoOperador.Name = "txtCodigoOperador"
        Me.txtCodigoOperador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoOperador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoOperador.Size = New System.Drawing.Size(50, 20)
        Me.txtCodigoOperador.TabIndex = 1
        '
        'lcBaseGrpDadosPessoais
        '
        Me.lcBaseGrpDadosPessoais.AllowCustomization = False
        Me.lcBaseGrpDadosPessoais.Controls.Add(Me.lblBiometria)
        Me.lcBaseGrpDadosPessoais.Controls.Add(Me.btnBiometria)
        Me.lcBaseGrpDadosPessoais.Controls.Add(Me.btnExcluirFoto)
        Me.lcBaseGrpDadosPessoais.Controls.Add(Me.btnCamera)
        Me.lcBaseGrpDadosPessoais.Controls.Add(Me.btnAbrirCaminhoFoto)
        Me.lcBaseGrpDadosPessoais.Controls.Add(Me.txtCodigoOperador)
        Me.lcBaseGrpDadosPessoais.Controls.Add(Me.cmbTipoContrato)
        Me.lcBaseGrpDadosPessoais.Controls.Add(Me.txtNome)
        Me.lcBaseGrpDadosPessoais.Controls.Add(Me.txtSobreNome)
        Me.lcBaseGrpDadosPessoais.Controls.Add(Me.cmbCargo)
        Me.lcBaseGrpDadosPessoais.Controls.Add(Me.pctFotoFuncionario)
        Me.lcBaseGrpDadosPessoais.Controls.Add(Me.cmbPerfil)
        Me.lcBaseGrpDadosPessoais.Controls.Add(Me.dtpDataNascimento)
        Me.lcBaseGrpDadosPessoais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseGrpDadosPessoais.Location = New System.Drawing.Point(4, 25)
        Me.lcBaseGrpDadosPessoais.Name = "lcBaseGrpDadosPessoais"
        Me.lcBaseGrpDadosPessoais.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseGrpDadosPessoais.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseGrpDadosPessoais.Root = Me.lcGrpDadosPessoais
        Me.lcBaseGrpDadosPessoais.Size = New System.Drawing.Size(524, 147)
        Me.lcBaseGrpDadosPessoais.TabIndex = 0
        Me.lcBaseGrpDadosPessoais.Text = "LayoutControl1"
        '
        'lblBiometria
        '
        Me.lblBiometria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBiometria.Location = New System.Drawing.Point(0, 90)
        Me.lblBiometria.Name = "lblBiometria"
        Me.lblBiometria.Size = New System.Drawing.Size(387, 17)
        Me.lblBiometria.TabIndex = 16
        '
        'btnBiometria
        '
        Me.btnBiometria.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnBiometria.ImageOptions.Image = Global.GwCadastro.My.Resources.Resources.adicionar_biometriaBotao16
        Me.btnBiometria.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnBiometria.Location = New System.Drawing.Point(389, 82)
        Me.btnBiometria.Name = "btnBiometria"
        Me.btnBiometria.Size = New System.Drawing.Size(30, 30)
        ToolTipTitleItem1.Text = "Cadastro de Operador"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Adicionar impressão digital"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Cydarel"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.btnBiometria.SuperTip = SuperToolTip1
        Me.btnBiometria.TabIndex = 1001
        Me.btnBiometria.TabStop = False
        '
        'btnExcluirFoto
        '
        Me.btnExcluirFoto.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnExcluirFoto.ImageOptions.Image = Global.GwCadastro.My.Resources.Resources.remover_imagem_botao16
        Me.btnExcluirFoto.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnExcluirFoto.Location = New System.Drawing.Point(492, 102)
        Me.btnExcluirFoto.Name = "btnExcluirFoto"
        Me.btnExcluirFoto.Size = New System.Drawing.Size(30, 30)
        ToolTipTitleItem3.Text = "Cadastro de Operadores"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Remover Foto"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Cydarel"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.btnExcluirFoto.SuperTip = SuperToolTip2
        Me.btnExcluirFoto.TabIndex = 11
        Me.btnExcluirFoto.TabStop = False
        '
        'btnCamera
        '
        Me.btnCamera.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnCamera.ImageOptions.Image = Global.GwCadastro.My.Resources.Resources.webcam_botao_16
        Me.btnCamera.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnCamera.Location = New System.Drawing.Point(458, 102)
        Me.btnCamera.Name = "btnCamera"
        Me.btnCamera.Size = New System.Drawing.Size(30, 30)
        ToolTipTitleItem5.Text = "Cadastro de Operadores"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Abrir Câmera"
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Cydarel"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.btnCamera.SuperTip = SuperToolTip3
        Me.btnCamera.TabIndex = 10
        Me.btnCamera.TabStop = False
        '
        'btnAbrirCaminhoFoto
        '
        Me.btnAbrirCaminhoFoto.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnAbrirCaminhoFoto.ImageOptions.Image = Global.GwCadastro.My.Resources.Resources.adicionar_imagemBotao_16
        Me.btnAbrirCaminhoFoto.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnAbrirCaminhoFoto.Location = New System.Drawing.Point(424, 102)
        Me.btnAbrirCaminhoFoto.Name = "btnAbrirCaminhoFoto"
        Me.btnAbrirCaminhoFoto.Size = New System.Drawing.Size(30, 30)
        ToolTipTitleItem7.Text = "Cadstro de Operadores"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Adicionar uma foto"
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Cydarel"
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.btnAbrirCaminhoFoto.SuperTip = SuperToolTip4
        Me.btnAbrirCaminhoFoto.TabIndex = 9
        Me.btnAbrirCaminhoFoto.TabStop = False
        '
        'cmbTipoContrato
        '
        Me.cmbTipoContrato.EditValue = ""
        Me.cmbTipoContrato.EnterMoveNextControl = True
        Me.cmbTipoContrato.Location = New System.Drawing.Point(56, 18)
        Me.cmbTipoContrato.MenuManager = Me.RibbonControl1
        Me.cmbTipoContrato.Name = "cmbTipoContrato"
        Me.cmbTipoContrato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbTipoContrato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbTipoContrato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTipoContrato.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cmbTipoContrato.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbTipoContrato.Size = New System.Drawing.Size(100, 20)
        Me.cmbTipoContrato.TabIndex = 2
        '
        'txtNome
        '
        Me.txtNome.EnterMoveNextControl = True
        Me.txtNome.Location = New System.Drawing.Point(160, 18)
        Me.txtNome.MenuManager = Me.RibbonControl1
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNome.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNome.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNome.Size = New System.Drawing.Size(100, 20)
        Me.txtNome.TabIndex = 3
        '
        'txtSobreNome
        '
        Me.txtSobreNome.EnterMoveNextControl = True
        Me.txtSobreNome.Location = New System.Drawing.Point(264, 18)
        Me.txtSobreNome.MenuManager = Me.RibbonControl1
        Me.txtSobreNome.Name = "txtSobreNome"
        Me.txtSobreNome.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSobreNome.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSobreNome.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSobreNome.Size = New System.Drawing.Size(155, 20)
        Me.txtSobreNome.TabIndex = 4
        '
        'cmbCargo
        '
        Me.cmbCargo.EnterMoveNextControl = True
        Me.cmbCargo.Location = New System.Drawing.Point(145, 58)
        Me.cmbCargo.MenuManager = Me.RibbonControl1
        Me.cmbCargo.Name = "cmbCargo"
        Me.cmbCargo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbCargo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCargo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCargo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cmbCargo.Size = New System.Drawing.Size(170, 20)
        Me.cmbCargo.TabIndex = 6
        '
        'pctFotoFuncionario
        '
        Me.pctFotoFuncionario.Location = New System.Drawing.Point(424, 2)
        Me.pctFotoFuncionario.MenuManager = Me.RibbonControl1
        Me.pctFotoFuncionario.Name = "pctFotoFuncionario"
        Me.pctFotoFuncionario.Properties.EditValueChangedDelay = 5
        Me.pctFotoFuncionario.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.pctFotoFuncionario.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.pctFotoFuncionario.Size = New System.Drawing.Size(98, 96)
        Me.pctFotoFuncionario.TabIndex = 2
        '
        'cmbPerfil
        '
        Me.cmbPerfil.EnterMoveNextControl = True
        Me.cmbPerfil.Location = New System.Drawing.Point(2, 58)
        Me.cmbPerfil.MenuManager = Me.RibbonControl1
        Me.cmbPerfil.Name = "cmbPerfil"
        Me.cmbPerfil.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbPerfil.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbPerfil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPerfil.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPerfil.Size = New System.Drawing.Size(139, 20)
        Me.cmbPerfil.TabIndex = 5
        '
        'dtpDataNascimento
        '
        Me.dtpDataNascimento.EditValue = New Date(1890, 1, 1, 0, 0, 0, 0)
        Me.dtpDataNascimento.EnterMoveNextControl = True
        Me.dtpDataNascimento.Location = New System.Drawing.Point(319, 58)
        Me.dtpDataNascimento.MenuManager = Me.RibbonControl1
        Me.dtpDataNascimento.Name = "dtpDataNascimento"
        Me.dtpDataNascimento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpDataNascimento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpDataNascimento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataNascimento.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataNascimento.Size = New System.Drawing.Size(100, 20)
        Me.dtpDataNascimento.TabIndex = 7
        '
        'lcGrpDadosPessoais
        '
        Me.lcGrpDadosPessoais.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpDadosPessoais.GroupBordersVisible = False
        Me.lcGrpDadosPessoais.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTxtCodigoOperador, Me.lciNomeOperador, Me.lciSobrenomeOperador, Me.lciPctFoto, Me.lciCmbTipoContrato, Me.lciCmbPerfil, Me.lciCmbCargo, Me.lciCmbDataAniversario, Me.EmptySpaceItem1, Me.lciBtnAbrirCaminhoFoto, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.lciLblBiometria, Me.lciBtnBiometria})
        Me.lcGrpDadosPessoais.Name = "lcGrpDadosPessoais"
        Me.lcGrpDadosPessoais.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcGrpDadosPessoais.Size = New System.Drawing.Size(524, 147)
        Me.lcGrpDadosPessoais.TextVisible = False
        '
        'lciTxtCodigoOperador
        '
        Me.lciTxtCodigoOperador.Control = Me.txtCodigoOperador
        Me.lciTxtCodigoOperador.Location = New System.Drawing.Point(0, 0)
        Me.lciTxtCodigoOperador.MaxSize = New System.Drawing.Size(54, 40)
        Me.lciTxtCodigoOperador.MinSize = New System.Drawing.Size(54, 40)
        Me.lciTxtCodigoOperador.Name = "lciTxtCodigoOperador"
        Me.lciTxtCodigoOperador.Size = New System.Drawing.Size(54, 40)
        Me.lciTxtCodigoOperador.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtCodigoOperador.Text = "Codigo*"
        Me.lciTxtCodigoOperador.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtCodigoOperador.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciNomeOperador
        '
        Me.lciNomeOperador.Control = Me.txtNome
        Me.lciNomeOperador.Location = New System.Drawing.Point(158, 0)
        Me.lciNomeOperador.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciNomeOperador.MinSize = New System.Drawing.Size(104, 40)
        Me.lciNomeOperador.Name = "lciNomeOperador"
        Me.lciNomeOperador.Size = New System.Drawing.Size(104, 40)
        Me.lciNomeOperador.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNomeOperador.Text = "Nome*"
        Me.lciNomeOperador.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNomeOperador.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciSobrenomeOperador
        '
        Me.lciSobrenomeOperador.Control = Me.txtSobreNome
        Me.lciSobrenomeOperador.Location = New System.Drawing.Point(262, 0)
        Me.lciSobrenomeOperador.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciSobrenomeOperador.MinSize = New System.Drawing.Size(154, 40)
        Me.lciSobrenomeOperador.Name = "lciSobrenomeOperador"
        Me.lciSobrenomeOperador.Size = New System.Drawing.Size(159, 40)
        Me.lciSobrenomeOperador.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSobrenomeOperador.Text = "Sobrenome*"
        Me.lciSobrenomeOperador.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSobrenomeOperador.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciPctFoto
        '
        Me.lciPctFoto.Control = Me.pctFotoFuncionario
        Me.lciPctFoto.Location = New System.Drawing.Point(422, 0)
        Me.lciPctFoto.MaxSize = New System.Drawing.Size(125, 100)
        Me.lciPctFoto.MinSize = New System.Drawing.Size(89, 1)
        Me.lciPctFoto.Name = "lciPctFoto"
        Me.lciPctFoto.Size = New System.Drawing.Size(102, 100)
        Me.lciPctFoto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPctFoto.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPctFoto.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPctFoto.TextVisible = False
        '
        'lciCmbTipoContrato
        '
        Me.lciCmbTipoContrato.Control = Me.cmbTipoContrato
        Me.lciCmbTipoContrato.Location = New System.Drawing.Point(54, 0)
        Me.lciCmbTipoContrato.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciCmbTipoContrato.MinSize = New System.Drawing.Size(104, 40)
        Me.lciCmbTipoContrato.Name = "lciCmbTipoContrato"
        Me.lciCmbTipoContrato.Size = New System.Drawing.Size(104, 40)
        Me.lciCmbTipoContrato.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbTipoContrato.Text = "Tipo de Contrato*"
        Me.lciCmbTipoContrato.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbTipoContrato.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciCmbPerfil
        '
        Me.lciCmbPerfil.Control = Me.cmbPerfil
        Me.lciCmbPerfil.Location = New System.Drawing.Point(0, 40)
        Me.lciCmbPerfil.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciCmbPerfil.MinSize = New System.Drawing.Size(104, 40)
        Me.lciCmbPerfil.Name = "lciCmbPerfil"
        Me.lciCmbPerfil.Size = New System.Drawing.Size(143, 40)
        Me.lciCmbPerfil.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbPerfil.Text = "Perfil"
        Me.lciCmbPerfil.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbPerfil.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciCmbCargo
        '
        Me.lciCmbCargo.Control = Me.cmbCargo
        Me.lciCmbCargo.Location = New System.Drawing.Point(143, 40)
        Me.lciCmbCargo.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciCmbCargo.MinSize = New System.Drawing.Size(104, 40)
        Me.lciCmbCargo.Name = "lciCmbCargo"
        Me.lciCmbCargo.Size = New System.Drawing.Size(174, 40)
        Me.lciCmbCargo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbCargo.Text = "Cargo"
        Me.lciCmbCargo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbCargo.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciCmbDataAniversario
        '
        Me.lciCmbDataAniversario.Control = Me.dtpDataNascimento
        Me.lciCmbDataAniversario.Location = New System.Drawing.Point(317, 40)
        Me.lciCmbDataAniversario.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciCmbDataAniversario.MinSize = New System.Drawing.Size(104, 40)
        Me.lciCmbDataAniversario.Name = "lciCmbDataAniversario"
        Me.lciCmbDataAniversario.Size = New System.Drawing.Size(104, 40)
        Me.lciCmbDataAniversario.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbDataAniversario.Text = "Data de Aniversário"
        Me.lciCmbDataAniversario.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbDataAniversario.TextSize = New System.Drawing.Size(95, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(421, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(1, 1)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(1, 147)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnAbrirCaminhoFoto
        '
        Me.lciBtnAbrirCaminhoFoto.Control = Me.btnAbrirCaminhoFoto
        Me.lciBtnAbrirCaminhoFoto.Location = New System.Drawing.Point(422, 100)
        Me.lciBtnAbrirCaminhoFoto.MaxSize = New System.Drawing.Size(34, 34)
        Me.lciBtnAbrirCaminhoFoto.MinSize = New System.Drawing.Size(34, 34)
        Me.lciBtnAbrirCaminhoFoto.Name = "lciBtnAbrirCaminhoFoto"
        Me.lciBtnAbrirCaminhoFoto.Size = New System.Drawing.Size(34, 47)
        Me.lciBtnAbrirCaminhoFoto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnAbrirCaminhoFoto.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnAbrirCaminhoFoto.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnCamera
        Me.LayoutControlItem5.Location = New System.Drawing.Point(456, 100)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(34, 34)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(34, 34)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(34, 47)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnExcluirFoto
        Me.LayoutControlItem6.Location = New System.Drawing.Point(490, 100)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(34, 34)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(34, 34)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(34, 47)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'lciLblBiometria
        '
        Me.lciLblBiometria.Control = Me.lblBiometria
        Me.lciLblBiometria.Location = New System.Drawing.Point(0, 80)
        Me.lciLblBiometria.MaxSize = New System.Drawing.Size(0, 20)
        Me.lciLblBiometria.MinSize = New System.Drawing.Size(99, 20)
        Me.lciLblBiometria.Name = "lciLblBiometria"
        Me.lciLblBiometria.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 10, -7)
        Me.lciLblBiometria.Size = New System.Drawing.Size(387, 67)
        Me.lciLblBiometria.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLblBiometria.Text = " "
        Me.lciLblBiometria.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciLblBiometria.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblBiometria.TextVisible = False
        '
        'lciBtnBiometria
        '
        Me.lciBtnBiometria.Control = Me.btnBiometria
        Me.lciBtnBiometria.Location = New System.Drawing.Point(387, 80)
        Me.lciBtnBiometria.MaxSize = New System.Drawing.Size(34, 34)
        Me.lciBtnBiometria.MinSize = New System.Drawing.Size(34, 34)
        Me.lciBtnBiometria.Name = "lciBtnBiometria"
        Me.lciBtnBiometria.Size = New System.Drawing.Size(34, 67)
        Me.lciBtnBiometria.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnBiometria.Text = " "
        Me.lciBtnBiometria.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciBtnBiometria.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnBiometria.TextVisible = False
        '
        'lcBaseContatos
        '
        Me.lcBaseContatos.AllowCustomization = False
        Me.lcBaseContatos.Controls.Add(Me.grdControlContatos)
        Me.lcBaseContatos.Controls.Add(Me.txtPortaSmtp)
        Me.lcBaseContatos.Controls.Add(Me.chkAutenticacaoSmtp)
        Me.lcBaseContatos.Controls.Add(Me.txtSenhaSmtp)
        Me.lcBaseContatos.Controls.Add(Me.txtSmtp)
        Me.lcBaseContatos.Controls.Add(Me.txtEmail)
        Me.lcBaseContatos.Controls.Add(Me.txtRedeSocial)
        Me.lcBaseContatos.Controls.Add(Me.txtRamalContato)
        Me.lcBaseContatos.Controls.Add(Me.txtTelefoneContato)
        Me.lcBaseContatos.Controls.Add(Me.txtDddContato)
        Me.lcBaseContatos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseContatos.Location = New System.Drawing.Point(2, 23)
        Me.lcBaseContatos.Name = "lcBaseContatos"
        Me.lcBaseContatos.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(630, 400, 650, 400)
        Me.lcBaseContatos.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseContatos.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseContatos.Root = Me.lcGrpContatos
        Me.lcBaseContatos.Size = New System.Drawing.Size(453, 299)
        Me.lcBaseContatos.TabIndex = 0
        Me.lcBaseContatos.Text = "LayoutControl1"
        '
        'grdControlContatos
        '
        Me.grdControlContatos.Location = New System.Drawing.Point(4, 124)
        Me.grdControlContatos.MainView = Me.grdViewContatos
        Me.grdControlContatos.MenuManager = Me.RibbonControl1
        Me.grdControlContatos.Name = "grdControlContatos"
        Me.grdControlContatos.Size = New System.Drawing.Size(445, 171)
        Me.grdControlContatos.TabIndex = 47
        Me.grdControlContatos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewContatos})
        '
        'grdViewContatos
        '
        Me.grdViewContatos.GridControl = Me.grdControlContatos
        Me.grdViewContatos.Name = "grdViewContatos"
        '
        'txtPortaSmtp
        '
        Me.txtPortaSmtp.Location = New System.Drawing.Point(409, 100)
        Me.txtPortaSmtp.MenuManager = Me.RibbonControl1
        Me.txtPortaSmtp.Name = "txtPortaSmtp"
        Me.txtPortaSmtp.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPortaSmtp.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPortaSmtp.Size = New System.Drawing.Size(40, 20)
        Me.txtPortaSmtp.TabIndex = 46
        '
        'chkAutenticacaoSmtp
        '
        Me.chkAutenticacaoSmtp.EnterMoveNextControl = True
        Me.chkAutenticacaoSmtp.Location = New System.Drawing.Point(280, 100)
        Me.chkAutenticacaoSmtp.MenuManager = Me.RibbonControl1
        Me.chkAutenticacaoSmtp.Name = "chkAutenticacaoSmtp"
        Me.chkAutenticacaoSmtp.Properties.Caption = "Requer Autenticação"
        Me.chkAutenticacaoSmtp.Size = New System.Drawing.Size(125, 19)
        Me.chkAutenticacaoSmtp.TabIndex = 45
        '
        'txtSenhaSmtp
        '
        Me.txtSenhaSmtp.EnterMoveNextControl = True
        Me.txtSenhaSmtp.Location = New System.Drawing.Point(176, 100)
        Me.txtSenhaSmtp.MenuManager = Me.RibbonControl1
        Me.txtSenhaSmtp.Name = "txtSenhaSmtp"
        Me.txtSenhaSmtp.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSenhaSmtp.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSenhaSmtp.Properties.UseSystemPasswordChar = True
        Me.txtSenhaSmtp.Size = New System.Drawing.Size(100, 20)
        Me.txtSenhaSmtp.TabIndex = 44
        '
        'txtSmtp
        '
        Me.txtSmtp.EnterMoveNextControl = True
        Me.txtSmtp.Location = New System.Drawing.Point(4, 100)
        Me.txtSmtp.MenuManager = Me.RibbonControl1
        Me.txtSmtp.Name = "txtSmtp"
        Me.txtSmtp.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSmtp.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSmtp.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSmtp.Size = New System.Drawing.Size(168, 20)
        Me.txtSmtp.TabIndex = 43
        '
        'txtEmail
        '
        Me.txtEmail.EnterMoveNextControl = True
        Me.txtEmail.Location = New System.Drawing.Point(222, 60)
        Me.txtEmail.MenuManager = Me.RibbonControl1
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEmail.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEmail.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEmail.Size = New System.Drawing.Size(227, 20)
        Me.txtEmail.TabIndex = 42
        '
        'txtRedeSocial
        '
        Me.txtRedeSocial.EnterMoveNextControl = True
        Me.txtRedeSocial.Location = New System.Drawing.Point(4, 60)
        Me.txtRedeSocial.MenuManager = Me.RibbonControl1
        Me.txtRedeSocial.Name = "txtRedeSocial"
        Me.txtRedeSocial.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRedeSocial.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRedeSocial.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRedeSocial.Size = New System.Drawing.Size(214, 20)
        Me.txtRedeSocial.TabIndex = 41
        '
        'txtRamalContato
        '
        Me.txtRamalContato.EnterMoveNextControl = True
        Me.txtRamalContato.Location = New System.Drawing.Point(409, 20)
        Me.txtRamalContato.MenuManager = Me.RibbonControl1
        Me.txtRamalContato.Name = "txtRamalContato"
        Me.txtRamalContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRamalContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRamalContato.Properties.MaxLength = 4
        Me.txtRamalContato.Size = New System.Drawing.Size(40, 20)
        Me.txtRamalContato.TabIndex = 39
        '
        'txtTelefoneContato
        '
        Me.txtTelefoneContato.EnterMoveNextControl = True
        Me.txtTelefoneContato.Location = New System.Drawing.Point(48, 20)
        Me.txtTelefoneContato.MenuManager = Me.RibbonControl1
        Me.txtTelefoneContato.Name = "txtTelefoneContato"
        Me.txtTelefoneContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTelefoneContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTelefoneContato.Properties.MaxLength = 9
        Me.txtTelefoneContato.Size = New System.Drawing.Size(357, 20)
        Me.txtTelefoneContato.TabIndex = 38
        '
        'txtDddContato
        '
        Me.txtDddContato.EnterMoveNextControl = True
        Me.txtDddContato.Location = New System.Drawing.Point(4, 20)
        Me.txtDddContato.MenuManager = Me.RibbonControl1
        Me.txtDddContato.Name = "txtDddContato"
        Me.txtDddContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDddContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDddContato.Properties.MaxLength = 2
        Me.txtDddContato.Size = New System.Drawing.Size(40, 20)
        Me.txtDddContato.TabIndex = 37
        '
        'lcGrpContatos
        '
        Me.lcGrpContatos.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpContatos.GroupBordersVisible = False
        Me.lcGrpContatos.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciRedeSocial, Me.lciSmtp, Me.lciGrdControlContatos, Me.lciSenhaSmtp, Me.lciAutenticacaoSmtp, Me.lciPortaSmtp, Me.lciDddTelContato, Me.lciTelefoneContato, Me.lciRamalContato, Me.lciEmail})
        Me.lcGrpContatos.Name = "Root"
        Me.lcGrpContatos.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lcGrpContatos.Size = New System.Drawing.Size(453, 299)
        Me.lcGrpContatos.TextVisible = False
        '
        'lciRedeSocial
        '
        Me.lciRedeSocial.Control = Me.txtRedeSocial
        Me.lciRedeSocial.Location = New System.Drawing.Point(0, 40)
        Me.lciRedeSocial.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciRedeSocial.MinSize = New System.Drawing.Size(204, 40)
        Me.lciRedeSocial.Name = "lciRedeSocial"
        Me.lciRedeSocial.Size = New System.Drawing.Size(218, 40)
        Me.lciRedeSocial.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciRedeSocial.Text = "Rede Social"
        Me.lciRedeSocial.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciRedeSocial.TextSize = New System.Drawing.Size(55, 13)
        '
        'lciSmtp
        '
        Me.lciSmtp.Control = Me.txtSmtp
        Me.lciSmtp.Location = New System.Drawing.Point(0, 80)
        Me.lciSmtp.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciSmtp.MinSize = New System.Drawing.Size(154, 40)
        Me.lciSmtp.Name = "lciSmtp"
        Me.lciSmtp.Size = New System.Drawing.Size(172, 40)
        Me.lciSmtp.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSmtp.Text = "Smtp"
        Me.lciSmtp.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSmtp.TextSize = New System.Drawing.Size(55, 13)
        Me.lciSmtp.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciGrdControlContatos
        '
        Me.lciGrdControlContatos.Control = Me.grdControlContatos
        Me.lciGrdControlContatos.Location = New System.Drawing.Point(0, 120)
        Me.lciGrdControlContatos.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGrdControlContatos.Name = "lciGrdControlContatos"
        Me.lciGrdControlContatos.Size = New System.Drawing.Size(449, 175)
        Me.lciGrdControlContatos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrdControlContatos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrdControlContatos.TextVisible = False
        '
        'lciSenhaSmtp
        '
        Me.lciSenhaSmtp.Control = Me.txtSenhaSmtp
        Me.lciSenhaSmtp.Location = New System.Drawing.Point(172, 80)
        Me.lciSenhaSmtp.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciSenhaSmtp.MinSize = New System.Drawing.Size(104, 40)
        Me.lciSenhaSmtp.Name = "lciSenhaSmtp"
        Me.lciSenhaSmtp.Size = New System.Drawing.Size(104, 40)
        Me.lciSenhaSmtp.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSenhaSmtp.Text = "Senha"
        Me.lciSenhaSmtp.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSenhaSmtp.TextSize = New System.Drawing.Size(55, 13)
        Me.lciSenhaSmtp.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciAutenticacaoSmtp
        '
        Me.lciAutenticacaoSmtp.Control = Me.chkAutenticacaoSmtp
        Me.lciAutenticacaoSmtp.Location = New System.Drawing.Point(276, 80)
        Me.lciAutenticacaoSmtp.MinSize = New System.Drawing.Size(127, 39)
        Me.lciAutenticacaoSmtp.Name = "lciAutenticacaoSmtp"
        Me.lciAutenticacaoSmtp.Size = New System.Drawing.Size(129, 40)
        Me.lciAutenticacaoSmtp.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciAutenticacaoSmtp.Text = " "
        Me.lciAutenticacaoSmtp.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciAutenticacaoSmtp.TextSize = New System.Drawing.Size(55, 13)
        Me.lciAutenticacaoSmtp.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciPortaSmtp
        '
        Me.lciPortaSmtp.Control = Me.txtPortaSmtp
        Me.lciPortaSmtp.Location = New System.Drawing.Point(405, 80)
        Me.lciPortaSmtp.MaxSize = New System.Drawing.Size(44, 40)
        Me.lciPortaSmtp.MinSize = New System.Drawing.Size(44, 40)
        Me.lciPortaSmtp.Name = "lciPortaSmtp"
        Me.lciPortaSmtp.Size = New System.Drawing.Size(44, 40)
        Me.lciPortaSmtp.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPortaSmtp.Text = "Porta"
        Me.lciPortaSmtp.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPortaSmtp.TextSize = New System.Drawing.Size(55, 13)
        Me.lciPortaSmtp.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciDddTelContato
        '
        Me.lciDddTelContato.Control = Me.txtDddContato
        Me.lciDddTelContato.Location = New System.Drawing.Point(0, 0)
        Me.lciDddTelContato.MaxSize = New System.Drawing.Size(44, 40)
        Me.lciDddTelContato.MinSize = New System.Drawing.Size(44, 40)
        Me.lciDddTelContato.Name = "lciDddTelContato"
        Me.lciDddTelContato.Size = New System.Drawing.Size(44, 40)
        Me.lciDddTelContato.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDddTelContato.Text = "DDD"
        Me.lciDddTelContato.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDddTelContato.TextSize = New System.Drawing.Size(55, 13)
        '
        'lciTelefoneContato
        '
        Me.lciTelefoneContato.Control = Me.txtTelefoneContato
        Me.lciTelefoneContato.Location = New System.Drawing.Point(44, 0)
        Me.lciTelefoneContato.MinSize = New System.Drawing.Size(59, 40)
        Me.lciTelefoneContato.Name = "lciTelefoneContato"
        Me.lciTelefoneContato.Size = New System.Drawing.Size(361, 40)
        Me.lciTelefoneContato.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTelefoneContato.Text = "Telefone"
        Me.lciTelefoneContato.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTelefoneContato.TextSize = New System.Drawing.Size(55, 13)
        '
        'lciRamalContato
        '
        Me.lciRamalContato.Control = Me.txtRamalContato
        Me.lciRamalContato.Location = New System.Drawing.Point(405, 0)
        Me.lciRamalContato.MaxSize = New System.Drawing.Size(44, 40)
        Me.lciRamalContato.MinSize = New System.Drawing.Size(44, 40)
        Me.lciRamalContato.Name = "lciRamalContato"
        Me.lciRamalContato.Size = New System.Drawing.Size(44, 40)
        Me.lciRamalContato.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciRamalContato.Text = "Ramal"
        Me.lciRamalContato.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciRamalContato.TextSize = New System.Drawing.Size(55, 13)
        '
        'lciEmail
        '
        Me.lciEmail.Control = Me.txtEmail
        Me.lciEmail.Location = New System.Drawing.Point(218, 40)
        Me.lciEmail.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciEmail.MinSize = New System.Drawing.Size(204, 40)
        Me.lciEmail.Name = "lciEmail"
        Me.lciEmail.Size = New System.Drawing.Size(231, 40)
        Me.lciEmail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEmail.Text = "Email"
        Me.lciEmail.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciEmail.TextSize = New System.Drawing.Size(55, 13)
        '
        'txtCpf
        '
        Me.txtCpf.EnterMoveNextControl = True
        Me.txtCpf.Location = New System.Drawing.Point(132, 20)
        Me.txtCpf.MenuManager = Me.RibbonControl1
        Me.txtCpf.Name = "txtCpf"
        Me.txtCpf.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCpf.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCpf.Size = New System.Drawing.Size(129, 20)
        Me.txtCpf.TabIndex = 22
        '
        'lcBaseGrpDocumentos
        '
        Me.lcBaseGrpDocumentos.AllowCustomization = False
        Me.lcBaseGrpDocumentos.Controls.Add(Me.txtCarteira)
        Me.lcBaseGrpDocumentos.Controls.Add(Me.txtRg)
        Me.lcBaseGrpDocumentos.Controls.Add(Me.txtCpf)
        Me.lcBaseGrpDocumentos.Controls.Add(Me.txtCnh)
        Me.lcBaseGrpDocumentos.Controls.Add(Me.dtpDateAdmissao)
        Me.lcBaseGrpDocumentos.Controls.Add(Me.dtpDataDispensa)
        Me.lcBaseGrpDocumentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseGrpDocumentos.Location = New System.Drawing.Point(2, 23)
        Me.lcBaseGrpDocumentos.Name = "lcBaseGrpDocumentos"
        Me.lcBaseGrpDocumentos.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseGrpDocumentos.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseGrpDocumentos.Root = Me.lcGrpDocumentos
        Me.lcBaseGrpDocumentos.Size = New System.Drawing.Size(528, 179)
        Me.lcBaseGrpDocumentos.TabIndex = 0
        Me.lcBaseGrpDocumentos.Text = "LayoutControl1"
        '
        'txtCarteira
        '
        Me.txtCarteira.EnterMoveNextControl = True
        Me.txtCarteira.Location = New System.Drawing.Point(4, 60)
        Me.txtCarteira.MenuManager = Me.RibbonControl1
        Me.txtCarteira.Name = "txtCarteira"
        Me.txtCarteira.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCarteira.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCarteira.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCarteira.Size = New System.Drawing.Size(406, 20)
        Me.txtCarteira.TabIndex = 25
        '
        'txtRg
        '
        Me.txtRg.EnterMoveNextControl = True
        Me.txtRg.Location = New System.Drawing.Point(4, 20)
        Me.txtRg.MenuManager = Me.RibbonControl1
        Me.txtRg.Name = "txtRg"
        Me.txtRg.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRg.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRg.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRg.Size = New System.Drawing.Size(124, 20)
        Me.txtRg.TabIndex = 21
        '
        'txtCnh
        '
        Me.txtCnh.EnterMoveNextControl = True
        Me.txtCnh.Location = New System.Drawing.Point(265, 20)
        Me.txtCnh.MenuManager = Me.RibbonControl1
        Me.txtCnh.Name = "txtCnh"
        Me.txtCnh.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCnh.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCnh.Size = New System.Drawing.Size(145, 20)
        Me.txtCnh.TabIndex = 23
        '
        'dtpDateAdmissao
        '
        Me.dtpDateAdmissao.EditValue = New Date(1890, 1, 1, 0, 0, 0, 0)
        Me.dtpDateAdmissao.EnterMoveNextControl = True
        Me.dtpDateAdmissao.Location = New System.Drawing.Point(414, 60)
        Me.dtpDateAdmissao.MenuManager = Me.RibbonControl1
        Me.dtpDateAdmissao.Name = "dtpDateAdmissao"
        Me.dtpDateAdmissao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpDateAdmissao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpDateAdmissao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDateAdmissao.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDateAdmissao.Size = New System.Drawing.Size(100, 20)
        Me.dtpDateAdmissao.TabIndex = 26
        '
        'dtpDataDispensa
        '
        Me.dtpDataDispensa.EditValue = New Date(1890, 1, 1, 0, 0, 0, 0)
        Me.dtpDataDispensa.EnterMoveNextControl = True
        Me.dtpDataDispensa.Location = New System.Drawing.Point(414, 20)
        Me.dtpDataDispensa.MenuManager = Me.RibbonControl1
        Me.dtpDataDispensa.Name = "dtpDataDispensa"
        Me.dtpDataDispensa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpDataDispensa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpDataDispensa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataDispensa.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataDispensa.Size = New System.Drawing.Size(110, 20)
        Me.dtpDataDispensa.TabIndex = 24
        '
        'lcGrpDocumentos
        '
        Me.lcGrpDocumentos.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpDocumentos.GroupBordersVisible = False
        Me.lcGrpDocumentos.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciRg, Me.lciCpf, Me.lciCmbDataAdmissao, Me.lciCarteira, Me.lciCnh, Me.lciDataDesligamento})
        Me.lcGrpDocumentos.Name = "lcGrpDocumentos"
        Me.lcGrpDocumentos.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lcGrpDocumentos.Size = New System.Drawing.Size(528, 179)
        Me.lcGrpDocumentos.TextVisible = False
        '
        'lciRg
        '
        Me.lciRg.Control = Me.txtRg
        Me.lciRg.Location = New System.Drawing.Point(0, 0)
        Me.lciRg.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciRg.MinSize = New System.Drawing.Size(104, 40)
        Me.lciRg.Name = "lciRg"
        Me.lciRg.Size = New System.Drawing.Size(128, 40)
        Me.lciRg.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciRg.Text = "RG"
        Me.lciRg.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciRg.TextSize = New System.Drawing.Size(105, 13)
        '
        'lciCpf
        '
        Me.lciCpf.Control = Me.txtCpf
        Me.lciCpf.Location = New System.Drawing.Point(128, 0)
        Me.lciCpf.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciCpf.MinSize = New System.Drawing.Size(104, 40)
        Me.lciCpf.Name = "lciCpf"
        Me.lciCpf.Size = New System.Drawing.Size(133, 40)
        Me.lciCpf.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCpf.Text = "CPF"
        Me.lciCpf.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCpf.TextSize = New System.Drawing.Size(105, 13)
        '
        'lciCmbDataAdmissao
        '
        Me.lciCmbDataAdmissao.Control = Me.dtpDateAdmissao
        Me.lciCmbDataAdmissao.Location = New System.Drawing.Point(410, 40)
        Me.lciCmbDataAdmissao.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciCmbDataAdmissao.MinSize = New System.Drawing.Size(104, 40)
        Me.lciCmbDataAdmissao.Name = "lciCmbDataAdmissao"
        Me.lciCmbDataAdmissao.Size = New System.Drawing.Size(114, 135)
        Me.lciCmbDataAdmissao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbDataAdmissao.Text = "Data de Admissão"
        Me.lciCmbDataAdmissao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbDataAdmissao.TextSize = New System.Drawing.Size(105, 13)
        '
        'lciCarteira
        '
        Me.lciCarteira.Control = Me.txtCarteira
        Me.lciCarteira.Location = New System.Drawing.Point(0, 40)
        Me.lciCarteira.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciCarteira.MinSize = New System.Drawing.Size(104, 40)
        Me.lciCarteira.Name = "lciCarteira"
        Me.lciCarteira.Size = New System.Drawing.Size(410, 135)
        Me.lciCarteira.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCarteira.Text = "Carteira"
        Me.lciCarteira.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCarteira.TextSize = New System.Drawing.Size(105, 13)
        '
        'lciCnh
        '
        Me.lciCnh.Control = Me.txtCnh
        Me.lciCnh.Location = New System.Drawing.Point(261, 0)
        Me.lciCnh.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciCnh.MinSize = New System.Drawing.Size(104, 40)
        Me.lciCnh.Name = "lciCnh"
        Me.lciCnh.Size = New System.Drawing.Size(149, 40)
        Me.lciCnh.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCnh.Text = "CNH"
        Me.lciCnh.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCnh.TextSize = New System.Drawing.Size(105, 13)
        '
        'lciDataDesligamento
        '
        Me.lciDataDesligamento.Control = Me.dtpDataDispensa
        Me.lciDataDesligamento.Location = New System.Drawing.Point(410, 0)
        Me.lciDataDesligamento.MaxSize = New System.Drawing.Size(124, 40)
        Me.lciDataDesligamento.MinSize = New System.Drawing.Size(114, 40)
        Me.lciDataDesligamento.Name = "lciDataDesligamento"
        Me.lciDataDesligamento.Size = New System.Drawing.Size(114, 40)
        Me.lciDataDesligamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataDesligamento.Text = "Data de Desligamento"
        Me.lciDataDesligamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataDesligamento.TextSize = New System.Drawing.Size(105, 13)
        '
        'txtObservacao
        '
        Me.txtObservacao.EnterMoveNextControl = True
        Me.txtObservacao.Location = New System.Drawing.Point(555, 164)
        Me.txtObservacao.MenuManager = Me.RibbonControl1
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObservacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtObservacao.Size = New System.Drawing.Size(457, 79)
        Me.txtObservacao.TabIndex = 35
        '
        'cmbSetor
        '
        Me.cmbSetor.EnterMoveNextControl = True
        Me.cmbSetor.Location = New System.Drawing.Point(4, 60)
        Me.cmbSetor.MenuManager = Me.RibbonControl1
        Me.cmbSetor.Name = "cmbSetor"
        Me.cmbSetor.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbSetor.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbSetor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSetor.Size = New System.Drawing.Size(287, 20)
        Me.cmbSetor.TabIndex = 32
        '
        'lcBaseGrpFinanceiro
        '
        Me.lcBaseGrpFinanceiro.AllowCustomization = False
        Me.lcBaseGrpFinanceiro.Controls.Add(Me.txtSalario)
        Me.lcBaseGrpFinanceiro.Controls.Add(Me.txtPlano1)
        Me.lcBaseGrpFinanceiro.Controls.Add(Me.txtPlano2)
        Me.lcBaseGrpFinanceiro.Controls.Add(Me.txtPlano3)
        Me.lcBaseGrpFinanceiro.Controls.Add(Me.txtPlano4)
        Me.lcBaseGrpFinanceiro.Controls.Add(Me.txtPontos)
        Me.lcBaseGrpFinanceiro.Controls.Add(Me.cmbSetor)
        Me.lcBaseGrpFinanceiro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseGrpFinanceiro.Location = New System.Drawing.Point(2, 23)
        Me.lcBaseGrpFinanceiro.Name = "lcBaseGrpFinanceiro"
        Me.lcBaseGrpFinanceiro.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseGrpFinanceiro.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseGrpFinanceiro.Root = Me.lcGrpFinanceiro
        Me.lcBaseGrpFinanceiro.Size = New System.Drawing.Size(453, 101)
        Me.lcBaseGrpFinanceiro.TabIndex = 0
        Me.lcBaseGrpFinanceiro.Text = "LayoutControl1"
        '
        'txtSalario
        '
        Me.txtSalario.EnterMoveNextControl = True
        Me.txtSalario.Location = New System.Drawing.Point(349, 60)
        Me.txtSalario.MenuManager = Me.RibbonControl1
        Me.txtSalario.Name = "txtSalario"
        Me.txtSalario.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSalario.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSalario.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSalario.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSalario.Properties.DisplayFormat.FormatString = "C2"
        Me.txtSalario.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSalario.Properties.Mask.EditMask = "C2"
        Me.txtSalario.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSalario.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtSalario.Size = New System.Drawing.Size(100, 20)
        Me.txtSalario.TabIndex = 34
        '
        'txtPlano1
        '
        Me.txtPlano1.EnterMoveNextControl = True
        Me.txtPlano1.Location = New System.Drawing.Point(4, 20)
        Me.txtPlano1.MenuManager = Me.RibbonControl1
        Me.txtPlano1.Name = "txtPlano1"
        Me.txtPlano1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano1.Size = New System.Drawing.Size(105, 20)
        Me.txtPlano1.TabIndex = 28
        '
        'txtPlano2
        '
        Me.txtPlano2.EnterMoveNextControl = True
        Me.txtPlano2.Location = New System.Drawing.Point(113, 20)
        Me.txtPlano2.MenuManager = Me.RibbonControl1
        Me.txtPlano2.Name = "txtPlano2"
        Me.txtPlano2.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano2.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano2.Size = New System.Drawing.Size(105, 20)
        Me.txtPlano2.TabIndex = 29
        '
        'txtPlano3
        '
        Me.txtPlano3.EnterMoveNextControl = True
        Me.txtPlano3.Location = New System.Drawing.Point(222, 20)
        Me.txtPlano3.MenuManager = Me.RibbonControl1
        Me.txtPlano3.Name = "txtPlano3"
        Me.txtPlano3.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano3.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano3.Size = New System.Drawing.Size(104, 20)
        Me.txtPlano3.TabIndex = 30
        '
        'txtPlano4
        '
        Me.txtPlano4.EnterMoveNextControl = True
        Me.txtPlano4.Location = New System.Drawing.Point(330, 20)
        Me.txtPlano4.MenuManager = Me.RibbonControl1
        Me.txtPlano4.Name = "txtPlano4"
        Me.txtPlano4.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano4.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano4.Size = New System.Drawing.Size(119, 20)
        Me.txtPlano4.TabIndex = 31
        '
        'txtPontos
        '
        Me.txtPontos.EnterMoveNextControl = True
        Me.txtPontos.Location = New System.Drawing.Point(295, 60)
        Me.txtPontos.MenuManager = Me.RibbonControl1
        Me.txtPontos.Name = "txtPontos"
        Me.txtPontos.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPontos.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPontos.Size = New System.Drawing.Size(50, 20)
        Me.txtPontos.TabIndex = 33
        '
        'lcGrpFinanceiro
        '
        Me.lcGrpFinanceiro.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpFinanceiro.GroupBordersVisible = False
        Me.lcGrpFinanceiro.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTxtPlano1, Me.lciTxtPlano2, Me.lciTxtPlano3, Me.lciTxtPlano4, Me.lciTxtPontos, Me.lciTxtSlarioProlabore, Me.lciTxtSetorComissao})
        Me.lcGrpFinanceiro.Name = "lcGrpFinanceiro"
        Me.lcGrpFinanceiro.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lcGrpFinanceiro.Size = New System.Drawing.Size(453, 101)
        Me.lcGrpFinanceiro.TextVisible = False
        '
        'lciTxtPlano1
        '
        Me.lciTxtPlano1.Control = Me.txtPlano1
        Me.lciTxtPlano1.Location = New System.Drawing.Point(0, 0)
        Me.lciTxtPlano1.MaxSize = New System.Drawing.Size(134, 40)
        Me.lciTxtPlano1.MinSize = New System.Drawing.Size(104, 40)
        Me.lciTxtPlano1.Name = "lciTxtPlano1"
        Me.lciTxtPlano1.Size = New System.Drawing.Size(109, 40)
        Me.lciTxtPlano1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtPlano1.Text = "Plano1(F2 - Consulta)"
        Me.lciTxtPlano1.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtPlano1.TextSize = New System.Drawing.Size(104, 13)
        Me.lciTxtPlano1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciTxtPlano2
        '
        Me.lciTxtPlano2.Control = Me.txtPlano2
        Me.lciTxtPlano2.Location = New System.Drawing.Point(109, 0)
        Me.lciTxtPlano2.MaxSize = New System.Drawing.Size(134, 40)
        Me.lciTxtPlano2.MinSize = New System.Drawing.Size(104, 40)
        Me.lciTxtPlano2.Name = "lciTxtPlano2"
        Me.lciTxtPlano2.Size = New System.Drawing.Size(109, 40)
        Me.lciTxtPlano2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtPlano2.Text = "Plano2"
        Me.lciTxtPlano2.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtPlano2.TextSize = New System.Drawing.Size(104, 13)
        Me.lciTxtPlano2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciTxtPlano3
        '
        Me.lciTxtPlano3.Control = Me.txtPlano3
        Me.lciTxtPlano3.Location = New System.Drawing.Point(218, 0)
        Me.lciTxtPlano3.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciTxtPlano3.MinSize = New System.Drawing.Size(104, 40)
        Me.lciTxtPlano3.Name = "lciTxtPlano3"
        Me.lciTxtPlano3.Size = New System.Drawing.Size(108, 40)
        Me.lciTxtPlano3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtPlano3.Text = "Plano3"
        Me.lciTxtPlano3.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtPlano3.TextSize = New System.Drawing.Size(104, 13)
        Me.lciTxtPlano3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciTxtPlano4
        '
        Me.lciTxtPlano4.Control = Me.txtPlano4
        Me.lciTxtPlano4.Location = New System.Drawing.Point(326, 0)
        Me.lciTxtPlano4.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciTxtPlano4.MinSize = New System.Drawing.Size(104, 40)
        Me.lciTxtPlano4.Name = "lciTxtPlano4"
        Me.lciTxtPlano4.Size = New System.Drawing.Size(123, 40)
        Me.lciTxtPlano4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtPlano4.Text = "Plano4"
        Me.lciTxtPlano4.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtPlano4.TextSize = New System.Drawing.Size(104, 13)
        Me.lciTxtPlano4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciTxtPontos
        '
        Me.lciTxtPontos.Control = Me.txtPontos
        Me.lciTxtPontos.Location = New System.Drawing.Point(291, 40)
        Me.lciTxtPontos.MaxSize = New System.Drawing.Size(54, 40)
        Me.lciTxtPontos.MinSize = New System.Drawing.Size(54, 40)
        Me.lciTxtPontos.Name = "lciTxtPontos"
        Me.lciTxtPontos.Size = New System.Drawing.Size(54, 57)
        Me.lciTxtPontos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtPontos.Text = "Pontos"
        Me.lciTxtPontos.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtPontos.TextSize = New System.Drawing.Size(104, 13)
        Me.lciTxtPontos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciTxtSlarioProlabore
        '
        Me.lciTxtSlarioProlabore.Control = Me.txtSalario
        Me.lciTxtSlarioProlabore.Location = New System.Drawing.Point(345, 40)
        Me.lciTxtSlarioProlabore.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciTxtSlarioProlabore.MinSize = New System.Drawing.Size(104, 40)
        Me.lciTxtSlarioProlabore.Name = "lciTxtSlarioProlabore"
        Me.lciTxtSlarioProlabore.Size = New System.Drawing.Size(104, 57)
        Me.lciTxtSlarioProlabore.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtSlarioProlabore.Text = "Salario/Prolabore"
        Me.lciTxtSlarioProlabore.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtSlarioProlabore.TextSize = New System.Drawing.Size(104, 13)
        Me.lciTxtSlarioProlabore.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciTxtSetorComissao
        '
        Me.lciTxtSetorComissao.Control = Me.cmbSetor
        Me.lciTxtSetorComissao.Location = New System.Drawing.Point(0, 40)
        Me.lciTxtSetorComissao.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciTxtSetorComissao.MinSize = New System.Drawing.Size(154, 40)
        Me.lciTxtSetorComissao.Name = "lciTxtSetorComissao"
        Me.lciTxtSetorComissao.Size = New System.Drawing.Size(291, 57)
        Me.lciTxtSetorComissao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtSetorComissao.Text = "Setor Comissão"
        Me.lciTxtSetorComissao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtSetorComissao.TextSize = New System.Drawing.Size(104, 13)
        '
        'grpControlEndereco
        '
        Me.grpControlEndereco.CaptionImageOptions.Image = CType(resources.GetObject("grpControlEndereco.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.grpControlEndereco.Controls.Add(Me.lcBaseEndereco)
        Me.grpControlEndereco.Location = New System.Drawing.Point(18, 198)
        Me.grpControlEndereco.Name = "grpControlEndereco"
        Me.grpControlEndereco.Padding = New System.Windows.Forms.Padding(2)
        Me.grpControlEndereco.Size = New System.Drawing.Size(532, 165)
        Me.grpControlEndereco.TabIndex = 12
        Me.grpControlEndereco.Text = "Endereço"
        '
        'lcBaseEndereco
        '
        Me.lcBaseEndereco.Controls.Add(Me.btnBuscarCep)
        Me.lcBaseEndereco.Controls.Add(Me.txtCep)
        Me.lcBaseEndereco.Controls.Add(Me.txtEndereco)
        Me.lcBaseEndereco.Controls.Add(Me.txtNumero)
        Me.lcBaseEndereco.Controls.Add(Me.txtComplemento)
        Me.lcBaseEndereco.Controls.Add(Me.txtBairro)
        Me.lcBaseEndereco.Controls.Add(Me.txtCidade)
        Me.lcBaseEndereco.Controls.Add(Me.cmbEstado)
        Me.lcBaseEndereco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseEndereco.Location = New System.Drawing.Point(4, 25)
        Me.lcBaseEndereco.Name = "lcBaseEndereco"
        Me.lcBaseEndereco.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseEndereco.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseEndereco.Root = Me.lcGrpEndereco
        Me.lcBaseEndereco.Size = New System.Drawing.Size(524, 136)
        Me.lcBaseEndereco.TabIndex = 0
        Me.lcBaseEndereco.Text = "LayoutControl1"
        '
        'btnBuscarCep
        '
        Me.btnBuscarCep.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnBuscarCep.ImageOptions.Image = Global.GwCadastro.My.Resources.Resources.cep_16
        Me.btnBuscarCep.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        Me.btnBuscarCep.Location = New System.Drawing.Point(117, 11)
        Me.btnBuscarCep.Name = "btnBuscarCep"
        Me.btnBuscarCep.Size = New System.Drawing.Size(30, 30)
        ToolTipTitleItem9.Text = "Cadastro de Operadores"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Buscar endereço através do CEP."
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Cydarel"
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        Me.btnBuscarCep.SuperTip = SuperToolTip5
        Me.btnBuscarCep.TabIndex = 1002
        Me.btnBuscarCep.TabStop = False
        '
        'txtCep
        '
        Me.txtCep.EnterMoveNextControl = True
        Me.txtCep.Location = New System.Drawing.Point(4, 20)
        Me.txtCep.MenuManager = Me.RibbonControl1
        Me.txtCep.Name = "txtCep"
        Me.txtCep.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCep.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCep.Properties.MaxLength = 8
        Me.txtCep.Size = New System.Drawing.Size(109, 20)
        Me.txtCep.TabIndex = 13
        '
        'txtEndereco
        '
        Me.txtEndereco.EnterMoveNextControl = True
        Me.txtEndereco.Location = New System.Drawing.Point(151, 20)
        Me.txtEndereco.MenuManager = Me.RibbonControl1
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEndereco.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEndereco.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEndereco.Size = New System.Drawing.Size(305, 20)
        Me.txtEndereco.TabIndex = 14
        '
        'txtNumero
        '
        Me.txtNumero.EnterMoveNextControl = True
        Me.txtNumero.Location = New System.Drawing.Point(460, 20)
        Me.txtNumero.MenuManager = Me.RibbonControl1
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNumero.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNumero.Size = New System.Drawing.Size(60, 20)
        Me.txtNumero.TabIndex = 15
        '
        'txtComplemento
        '
        Me.txtComplemento.EnterMoveNextControl = True
        Me.txtComplemento.Location = New System.Drawing.Point(4, 60)
        Me.txtComplemento.MenuManager = Me.RibbonControl1
        Me.txtComplemento.Name = "txtComplemento"
        Me.txtComplemento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtComplemento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtComplemento.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtComplemento.Size = New System.Drawing.Size(227, 20)
        Me.txtComplemento.TabIndex = 16
        '
        'txtBairro
        '
        Me.txtBairro.EnterMoveNextControl = True
        Me.txtBairro.Location = New System.Drawing.Point(235, 60)
        Me.txtBairro.MenuManager = Me.RibbonControl1
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtBairro.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtBairro.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBairro.Size = New System.Drawing.Size(285, 20)
        Me.txtBairro.TabIndex = 17
        '
        'txtCidade
        '
        Me.txtCidade.EnterMoveNextControl = True
        Me.txtCidade.Location = New System.Drawing.Point(4, 100)
        Me.txtCidade.MenuManager = Me.RibbonControl1
        Me.txtCidade.Name = "txtCidade"
        Me.txtCidade.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCidade.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCidade.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCidade.Size = New System.Drawing.Size(442, 20)
        Me.txtCidade.TabIndex = 18
        '
        'cmbEstado
        '
        Me.cmbEstado.EnterMoveNextControl = True
        Me.cmbEstado.Location = New System.Drawing.Point(450, 100)
        Me.cmbEstado.MenuManager = Me.RibbonControl1
        Me.cmbEstado.Name = "cmbEstado"
        Me.cmbEstado.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbEstado.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbEstado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbEstado.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbEstado.Size = New System.Drawing.Size(70, 20)
        Me.cmbEstado.TabIndex = 19
        '
        'lcGrpEndereco
        '
        Me.lcGrpEndereco.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpEndereco.GroupBordersVisible = False
        Me.lcGrpEndereco.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCep, Me.lciEndereco, Me.lciNumero, Me.lciComplemento, Me.lciBairro, Me.lciCidade, Me.lciEstado, Me.lciBuscarCep})
        Me.lcGrpEndereco.Name = "lcGrpEndereco"
        Me.lcGrpEndereco.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lcGrpEndereco.Size = New System.Drawing.Size(524, 136)
        Me.lcGrpEndereco.TextVisible = False
        '
        'lciCep
        '
        Me.lciCep.Control = Me.txtCep
        Me.lciCep.Location = New System.Drawing.Point(0, 0)
        Me.lciCep.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciCep.MinSize = New System.Drawing.Size(104, 40)
        Me.lciCep.Name = "lciCep"
        Me.lciCep.Size = New System.Drawing.Size(113, 40)
        Me.lciCep.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCep.Text = "CEP"
        Me.lciCep.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCep.TextSize = New System.Drawing.Size(65, 13)
        '
        'lciEndereco
        '
        Me.lciEndereco.Control = Me.txtEndereco
        Me.lciEndereco.Location = New System.Drawing.Point(147, 0)
        Me.lciEndereco.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciEndereco.MinSize = New System.Drawing.Size(104, 40)
        Me.lciEndereco.Name = "lciEndereco"
        Me.lciEndereco.Size = New System.Drawing.Size(309, 40)
        Me.lciEndereco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEndereco.Text = "Endereco"
        Me.lciEndereco.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciEndereco.TextSize = New System.Drawing.Size(65, 13)
        '
        'lciNumero
        '
        Me.lciNumero.Control = Me.txtNumero
        Me.lciNumero.Location = New System.Drawing.Point(456, 0)
        Me.lciNumero.MaxSize = New System.Drawing.Size(64, 40)
        Me.lciNumero.MinSize = New System.Drawing.Size(64, 40)
        Me.lciNumero.Name = "lciNumero"
        Me.lciNumero.Size = New System.Drawing.Size(64, 40)
        Me.lciNumero.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNumero.Text = "Numero"
        Me.lciNumero.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNumero.TextSize = New System.Drawing.Size(65, 13)
        '
        'lciComplemento
        '
        Me.lciComplemento.Control = Me.txtComplemento
        Me.lciComplemento.Location = New System.Drawing.Point(0, 40)
        Me.lciComplemento.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciComplemento.MinSize = New System.Drawing.Size(104, 40)
        Me.lciComplemento.Name = "lciComplemento"
        Me.lciComplemento.Size = New System.Drawing.Size(231, 40)
        Me.lciComplemento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciComplemento.Text = "Complemento"
        Me.lciComplemento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciComplemento.TextSize = New System.Drawing.Size(65, 13)
        '
        'lciBairro
        '
        Me.lciBairro.Control = Me.txtBairro
        Me.lciBairro.Location = New System.Drawing.Point(231, 40)
        Me.lciBairro.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciBairro.MinSize = New System.Drawing.Size(104, 40)
        Me.lciBairro.Name = "lciBairro"
        Me.lciBairro.Size = New System.Drawing.Size(289, 40)
        Me.lciBairro.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBairro.Text = "Bairro"
        Me.lciBairro.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciBairro.TextSize = New System.Drawing.Size(65, 13)
        '
        'lciCidade
        '
        Me.lciCidade.Control = Me.txtCidade
        Me.lciCidade.Location = New System.Drawing.Point(0, 80)
        Me.lciCidade.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciCidade.MinSize = New System.Drawing.Size(104, 40)
        Me.lciCidade.Name = "lciCidade"
        Me.lciCidade.Size = New System.Drawing.Size(446, 52)
        Me.lciCidade.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCidade.Text = "Cidade"
        Me.lciCidade.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCidade.TextSize = New System.Drawing.Size(65, 13)
        '
        'lciEstado
        '
        Me.lciEstado.Control = Me.cmbEstado
        Me.lciEstado.Location = New System.Drawing.Point(446, 80)
        Me.lciEstado.MaxSize = New System.Drawing.Size(74, 40)
        Me.lciEstado.MinSize = New System.Drawing.Size(74, 40)
        Me.lciEstado.Name = "lciEstado"
        Me.lciEstado.Size = New System.Drawing.Size(74, 52)
        Me.lciEstado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEstado.Text = "Estado"
        Me.lciEstado.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciEstado.TextSize = New System.Drawing.Size(65, 13)
        '
        'lciBuscarCep
        '
        Me.lciBuscarCep.Control = Me.btnBuscarCep
        Me.lciBuscarCep.Location = New System.Drawing.Point(113, 0)
        Me.lciBuscarCep.MaxSize = New System.Drawing.Size(34, 34)
        Me.lciBuscarCep.MinSize = New System.Drawing.Size(34, 34)
        Me.lciBuscarCep.Name = "lciBuscarCep"
        Me.lciBuscarCep.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 9, -5)
        Me.lciBuscarCep.Size = New System.Drawing.Size(34, 40)
        Me.lciBuscarCep.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBuscarCep.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBuscarCep.TextVisible = False
        '
        'grpControlContatos
        '
        Me.grpControlContatos.CaptionImageOptions.Image = CType(resources.GetObject("grpControlContatos.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.grpControlContatos.Controls.Add(Me.lcBaseContatos)
        Me.grpControlContatos.Location = New System.Drawing.Point(555, 247)
        Me.grpControlContatos.Name = "grpControlContatos"
        Me.grpControlContatos.Size = New System.Drawing.Size(457, 324)
        Me.grpControlContatos.TabIndex = 36
        Me.grpControlContatos.Text = "Contatos"
        '
        'lcGrpBase
        '
        Me.lcGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBase.GroupBordersVisible = False
        Me.lcGrpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.lcGrpBase.Name = "Root"
        Me.lcGrpBase.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.lcGrpBase.Size = New System.Drawing.Size(1030, 589)
        Me.lcGrpBase.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup1
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(1022, 581)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem3, Me.LayoutControlItem4, Me.lciObservacao, Me.lciGrpEndereco, Me.lciGrpContatos, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(998, 557)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grpDadosPessoais
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 180)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(533, 180)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(536, 180)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'grpDadosPessoais
        '
        Me.grpDadosPessoais.CaptionImageOptions.Image = CType(resources.GetObject("grpDadosPessoais.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.grpDadosPessoais.Controls.Add(Me.lcBaseGrpDadosPessoais)
        Me.grpDadosPessoais.Location = New System.Drawing.Point(18, 18)
        Me.grpDadosPessoais.Name = "grpDadosPessoais"
        Me.grpDadosPessoais.Padding = New System.Windows.Forms.Padding(2)
        Me.grpDadosPessoais.Size = New System.Drawing.Size(532, 176)
        Me.grpDadosPessoais.TabIndex = 0
        Me.grpDadosPessoais.Text = "DadosPessoais"
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(536, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(1, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(1, 557)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.grpFinanceiro
        Me.LayoutControlItem4.Location = New System.Drawing.Point(537, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 130)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(444, 130)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(461, 130)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        Me.LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'grpFinanceiro
        '
        Me.grpFinanceiro.CaptionImageOptions.Image = CType(resources.GetObject("grpFinanceiro.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.grpFinanceiro.Controls.Add(Me.lcBaseGrpFinanceiro)
        Me.grpFinanceiro.Location = New System.Drawing.Point(555, 18)
        Me.grpFinanceiro.Name = "grpFinanceiro"
        Me.grpFinanceiro.Size = New System.Drawing.Size(457, 126)
        Me.grpFinanceiro.TabIndex = 27
        Me.grpFinanceiro.Text = "Financeiro"
        '
        'lciObservacao
        '
        Me.lciObservacao.Control = Me.txtObservacao
        Me.lciObservacao.Location = New System.Drawing.Point(537, 130)
        Me.lciObservacao.MinSize = New System.Drawing.Size(134, 36)
        Me.lciObservacao.Name = "lciObservacao"
        Me.lciObservacao.Size = New System.Drawing.Size(461, 99)
        Me.lciObservacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciObservacao.Text = "Observações"
        Me.lciObservacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciObservacao.TextSize = New System.Drawing.Size(63, 13)
        '
        'lciGrpEndereco
        '
        Me.lciGrpEndereco.Control = Me.grpControlEndereco
        Me.lciGrpEndereco.Location = New System.Drawing.Point(0, 180)
        Me.lciGrpEndereco.MaxSize = New System.Drawing.Size(0, 169)
        Me.lciGrpEndereco.MinSize = New System.Drawing.Size(284, 169)
        Me.lciGrpEndereco.Name = "lciGrpEndereco"
        Me.lciGrpEndereco.Size = New System.Drawing.Size(536, 169)
        Me.lciGrpEndereco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrpEndereco.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrpEndereco.TextVisible = False
        '
        'lciGrpContatos
        '
        Me.lciGrpContatos.Control = Me.grpControlContatos
        Me.lciGrpContatos.Location = New System.Drawing.Point(537, 229)
        Me.lciGrpContatos.MinSize = New System.Drawing.Size(458, 177)
        Me.lciGrpContatos.Name = "lciGrpContatos"
        Me.lciGrpContatos.Size = New System.Drawing.Size(461, 328)
        Me.lciGrpContatos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrpContatos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrpContatos.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.grpDocumetos
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 349)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 604)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(355, 1)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(536, 208)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'grpDocumetos
        '
        Me.grpDocumetos.CaptionImageOptions.Image = CType(resources.GetObject("grpDocumetos.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.grpDocumetos.Controls.Add(Me.lcBaseGrpDocumentos)
        Me.grpDocumetos.Location = New System.Drawing.Point(18, 367)
        Me.grpDocumetos.Name = "grpDocumetos"
        Me.grpDocumetos.Size = New System.Drawing.Size(532, 204)
        Me.grpDocumetos.TabIndex = 20
        Me.grpDocumetos.Text = "Documentos"
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.grpFinanceiro)
        Me.lcBase.Controls.Add(Me.grpDocumetos)
        Me.lcBase.Controls.Add(Me.grpDadosPessoais)
        Me.lcBase.Controls.Add(Me.grpControlContatos)
        Me.lcBase.Controls.Add(Me.grpControlEndereco)
        Me.lcBase.Controls.Add(Me.txtObservacao)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 77)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(507, 358, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrpBase
        Me.lcBase.Size = New System.Drawing.Size(1030, 589)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'rpgOperadoresLive
        '
        Me.rpgOperadoresLive.ItemLinks.Add(Me.btnOperadoresLive)
        Me.rpgOperadoresLive.Name = "rpgOperadoresLive"
        Me.rpgOperadoresLive.Text = "RibbonPageGroup1"
        Me.rpgOperadoresLive.Visible = False
        '
        'btnOperadoresLive
        '
        Me.btnOperadoresLive.Caption = "Operadores" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Live"
        Me.btnOperadoresLive.Id = 9
        Me.btnOperadoresLive.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOperadoresLive.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnOperadoresLive.Name = "btnOperadoresLive"
        '
        'frm_operadores_cadastro_novo
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1030, 693)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_operadores_cadastro_novo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Operador"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoOperador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseGrpDadosPessoais, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseGrpDadosPessoais.ResumeLayout(False)
        CType(Me.cmbTipoContrato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSobreNome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCargo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctFotoFuncionario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPerfil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataNascimento.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataNascimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpDadosPessoais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtCodigoOperador, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNomeOperador, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSobrenomeOperador, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPctFoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbTipoContrato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbPerfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbCargo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbDataAniversario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnAbrirCaminhoFoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblBiometria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnBiometria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseContatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseContatos.ResumeLayout(False)
        CType(Me.grdControlContatos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewContatos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPortaSmtp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutenticacaoSmtp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSenhaSmtp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmtp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRedeSocial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRamalContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefoneContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDddContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpContatos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRedeSocial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSmtp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdControlContatos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSenhaSmtp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAutenticacaoSmtp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPortaSmtp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDddTelContato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTelefoneContato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRamalContato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCpf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseGrpDocumentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseGrpDocumentos.ResumeLayout(False)
        CType(Me.txtCarteira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCnh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDateAdmissao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDateAdmissao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataDispensa.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataDispensa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpDocumentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCpf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbDataAdmissao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCarteira, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCnh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataDesligamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSetor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseGrpFinanceiro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseGrpFinanceiro.ResumeLayout(False)
        CType(Me.txtSalario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPontos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpFinanceiro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtPlano1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtPlano2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtPlano3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtPlano4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtPontos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtSlarioProlabore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtSetorComissao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpControlEndereco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpControlEndereco.ResumeLayout(False)
        CType(Me.lcBaseEndereco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseEndereco.ResumeLayout(False)
        CType(Me.txtCep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndereco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComplemento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBairro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEstado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpEndereco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEndereco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNumero, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciComplemento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBairro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEstado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBuscarCep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpControlContatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpControlContatos.ResumeLayout(False)
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDadosPessoais, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDadosPessoais.ResumeLayout(False)
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFinanceiro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFinanceiro.ResumeLayout(False)
        CType(Me.lciObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrpEndereco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrpContatos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDocumetos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDocumetos.ResumeLayout(False)
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
