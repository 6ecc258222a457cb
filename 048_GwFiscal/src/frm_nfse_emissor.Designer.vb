Partial Class frm_nfse_emissor
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_nfse_emissor))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGerarNFSe = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCancelarNFSe = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirListagem = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImpressaoMenu = New DevExpress.XtraBars.BarSubItem()
        Me.btnImpressaoListagemMenu = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImpressaoDanfe = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImpressaoLink = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEmail = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.grpNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpGerar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpCancelarNFSe = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpImprimirGeradas = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpEmail = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.lcBaseGeradas = New DevExpress.XtraLayout.LayoutControl()
        Me.chkExcluidos = New DevExpress.XtraEditors.CheckEdit()
        Me.btnPesquisa = New DevExpress.XtraEditors.SimpleButton()
        Me.grdControlGeradas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewGeradas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtFinal = New DevExpress.XtraEditors.DateEdit()
        Me.dtInicial = New DevExpress.XtraEditors.DateEdit()
        Me.cboOpcaoFiltro = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtCriterio = New DevExpress.XtraEditors.TextEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCriterio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciOpcaoProcura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataInicial = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataFinal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFiltro = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciExcluidos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtValorManual = New DevExpress.XtraEditors.TextEdit()
        Me.lblEmail = New DevExpress.XtraEditors.LabelControl()
        Me.lblCnpj = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescricao = New DevExpress.XtraEditors.MemoEdit()
        Me.lblAliquota = New DevExpress.XtraEditors.LabelControl()
        Me.lblNomeServico = New DevExpress.XtraEditors.LabelControl()
        Me.lblCodigoServico = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoProduto = New DevExpress.XtraEditors.TextEdit()
        Me.dtEmissao = New DevExpress.XtraEditors.DateEdit()
        Me.lblNumeroControle = New DevExpress.XtraEditors.LabelControl()
        Me.lblNumeroRps = New DevExpress.XtraEditors.LabelControl()
        Me.lblSerieRps = New DevExpress.XtraEditors.LabelControl()
        Me.lblCodigoIbge = New DevExpress.XtraEditors.LabelControl()
        Me.lblEstado = New DevExpress.XtraEditors.LabelControl()
        Me.lblCidade = New DevExpress.XtraEditors.LabelControl()
        Me.lblBairro = New DevExpress.XtraEditors.LabelControl()
        Me.lblComplemento = New DevExpress.XtraEditors.LabelControl()
        Me.lblNumeroEndereco = New DevExpress.XtraEditors.LabelControl()
        Me.lblEndereco = New DevExpress.XtraEditors.LabelControl()
        Me.lblCep = New DevExpress.XtraEditors.LabelControl()
        Me.lblRazaoSocial = New DevExpress.XtraEditors.LabelControl()
        Me.lblFantasia = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoCliente = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlPendente = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPendente = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.tabGeral = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.tabGeradas = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabEmissao = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciNumeroControle = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSerie = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNumeroRps = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataEmissao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciFantasia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCep = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEndereco = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNumero = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciComplemento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCodigoCliente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBairro = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCidade = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEstado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCodigoCidade = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCodigoProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCodigoServico = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNomeServico = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAliquota = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDescricao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTotal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciValorManual = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabPendente = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciPendentes = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.lcBaseGeradas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseGeradas.SuspendLayout()
        CType(Me.chkExcluidos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlGeradas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewGeradas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOpcaoFiltro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCriterio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCriterio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOpcaoProcura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataInicial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataFinal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciExcluidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorManual.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEmissao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEmissao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabGeral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabGeradas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabEmissao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNumeroControle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSerie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNumeroRps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataEmissao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFantasia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEndereco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNumero, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciComplemento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCodigoCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBairro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEstado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCodigoCidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCodigoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCodigoServico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNomeServico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAliquota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDescricao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciValorManual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnGerarNFSe, Me.btnVoltar, Me.btnCancelarNFSe, Me.btnImprimirListagem, Me.btnImpressaoMenu, Me.btnImpressaoListagemMenu, Me.btnImpressaoDanfe, Me.btnImpressaoLink, Me.btnEmail})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 11
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.ShowOnMultiplePages
        Me.RibbonControl1.ShowQatLocationSelector = False
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 95)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btnNovo.Id = 1
        Me.btnNovo.ImageOptions.Image = CType(resources.GetObject("btnNovo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNovo.ImageOptions.LargeImage = CType(resources.GetObject("btnNovo.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'btnGerarNFSe
        '
        Me.btnGerarNFSe.Caption = "Gerar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NFSe(F9)"
        Me.btnGerarNFSe.Id = 2
        Me.btnGerarNFSe.ImageOptions.Image = CType(resources.GetObject("btnGerarNFSe.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGerarNFSe.ImageOptions.LargeImage = CType(resources.GetObject("btnGerarNFSe.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnGerarNFSe.Name = "btnGerarNFSe"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Id = 3
        Me.btnVoltar.ImageOptions.Image = CType(resources.GetObject("btnVoltar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnVoltar.ImageOptions.LargeImage = CType(resources.GetObject("btnVoltar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnCancelarNFSe
        '
        Me.btnCancelarNFSe.Caption = "Cancelar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NFSe"
        Me.btnCancelarNFSe.Id = 4
        Me.btnCancelarNFSe.ImageOptions.Image = CType(resources.GetObject("btnCancelarNFSe.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCancelarNFSe.ImageOptions.LargeImage = CType(resources.GetObject("btnCancelarNFSe.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnCancelarNFSe.Name = "btnCancelarNFSe"
        '
        'btnImprimirListagem
        '
        Me.btnImprimirListagem.Caption = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Listagem"
        Me.btnImprimirListagem.Id = 5
        Me.btnImprimirListagem.ImageOptions.Image = CType(resources.GetObject("btnImprimirListagem.ImageOptions.Image"), System.Drawing.Image)
        Me.btnImprimirListagem.ImageOptions.LargeImage = CType(resources.GetObject("btnImprimirListagem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnImprimirListagem.Name = "btnImprimirListagem"
        '
        'btnImpressaoMenu
        '
        Me.btnImpressaoMenu.Caption = "Impressão"
        Me.btnImpressaoMenu.Id = 6
        Me.btnImpressaoMenu.ImageOptions.Image = CType(resources.GetObject("btnImpressaoMenu.ImageOptions.Image"), System.Drawing.Image)
        Me.btnImpressaoMenu.ImageOptions.LargeImage = CType(resources.GetObject("btnImpressaoMenu.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnImpressaoMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnImpressaoListagemMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.btnImpressaoDanfe), New DevExpress.XtraBars.LinkPersistInfo(Me.btnImpressaoLink)})
        Me.btnImpressaoMenu.Name = "btnImpressaoMenu"
        '
        'btnImpressaoListagemMenu
        '
        Me.btnImpressaoListagemMenu.Caption = "Imprimir Listagem"
        Me.btnImpressaoListagemMenu.Id = 7
        Me.btnImpressaoListagemMenu.Name = "btnImpressaoListagemMenu"
        '
        'btnImpressaoDanfe
        '
        Me.btnImpressaoDanfe.Caption = "Imprimir Danfe"
        Me.btnImpressaoDanfe.Id = 8
        Me.btnImpressaoDanfe.Name = "btnImpressaoDanfe"
        '
        'btnImpressaoLink
        '
        Me.btnImpressaoLink.Caption = "Link Prefeitura"
        Me.btnImpressaoLink.Id = 9
        Me.btnImpressaoLink.Name = "btnImpressaoLink"
        '
        'btnEmail
        '
        Me.btnEmail.Caption = "Enviar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Email"
        Me.btnEmail.Id = 10
        Me.btnEmail.ImageOptions.Image = CType(resources.GetObject("btnEmail.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEmail.ImageOptions.LargeImage = CType(resources.GetObject("btnEmail.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnEmail.Name = "btnEmail"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.grpNovo, Me.grpGerar, Me.grpCancelarNFSe, Me.grpImprimirGeradas, Me.grpEmail, Me.grpVoltar})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'grpNovo
        '
        Me.grpNovo.AllowTextClipping = False
        Me.grpNovo.ItemLinks.Add(Me.btnNovo)
        Me.grpNovo.Name = "grpNovo"
        Me.grpNovo.ShowCaptionButton = False
        '
        'grpGerar
        '
        Me.grpGerar.AllowTextClipping = False
        Me.grpGerar.ItemLinks.Add(Me.btnGerarNFSe)
        Me.grpGerar.Name = "grpGerar"
        Me.grpGerar.ShowCaptionButton = False
        '
        'grpCancelarNFSe
        '
        Me.grpCancelarNFSe.AllowTextClipping = False
        Me.grpCancelarNFSe.ItemLinks.Add(Me.btnCancelarNFSe)
        Me.grpCancelarNFSe.Name = "grpCancelarNFSe"
        Me.grpCancelarNFSe.ShowCaptionButton = False
        Me.grpCancelarNFSe.Visible = False
        '
        'grpImprimirGeradas
        '
        Me.grpImprimirGeradas.AllowTextClipping = False
        Me.grpImprimirGeradas.ItemLinks.Add(Me.btnImpressaoMenu)
        Me.grpImprimirGeradas.Name = "grpImprimirGeradas"
        Me.grpImprimirGeradas.ShowCaptionButton = False
        '
        'grpEmail
        '
        Me.grpEmail.AllowTextClipping = False
        Me.grpEmail.ItemLinks.Add(Me.btnEmail)
        Me.grpEmail.Name = "grpEmail"
        Me.grpEmail.ShowCaptionButton = False
        '
        'grpVoltar
        '
        Me.grpVoltar.AllowTextClipping = False
        Me.grpVoltar.ItemLinks.Add(Me.btnVoltar)
        Me.grpVoltar.Name = "grpVoltar"
        Me.grpVoltar.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 702)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 27)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.lcBaseGeradas)
        Me.lcBase.Controls.Add(Me.txtValorManual)
        Me.lcBase.Controls.Add(Me.lblEmail)
        Me.lcBase.Controls.Add(Me.lblCnpj)
        Me.lcBase.Controls.Add(Me.lblTotal)
        Me.lcBase.Controls.Add(Me.txtDescricao)
        Me.lcBase.Controls.Add(Me.lblAliquota)
        Me.lcBase.Controls.Add(Me.lblNomeServico)
        Me.lcBase.Controls.Add(Me.lblCodigoServico)
        Me.lcBase.Controls.Add(Me.txtCodigoProduto)
        Me.lcBase.Controls.Add(Me.dtEmissao)
        Me.lcBase.Controls.Add(Me.lblNumeroControle)
        Me.lcBase.Controls.Add(Me.lblNumeroRps)
        Me.lcBase.Controls.Add(Me.lblSerieRps)
        Me.lcBase.Controls.Add(Me.lblCodigoIbge)
        Me.lcBase.Controls.Add(Me.lblEstado)
        Me.lcBase.Controls.Add(Me.lblCidade)
        Me.lcBase.Controls.Add(Me.lblBairro)
        Me.lcBase.Controls.Add(Me.lblComplemento)
        Me.lcBase.Controls.Add(Me.lblNumeroEndereco)
        Me.lcBase.Controls.Add(Me.lblEndereco)
        Me.lcBase.Controls.Add(Me.lblCep)
        Me.lcBase.Controls.Add(Me.lblRazaoSocial)
        Me.lcBase.Controls.Add(Me.lblFantasia)
        Me.lcBase.Controls.Add(Me.txtCodigoCliente)
        Me.lcBase.Controls.Add(Me.grdControlPendente)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 95)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1008, 607)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'lcBaseGeradas
        '
        Me.lcBaseGeradas.AllowCustomization = False
        Me.lcBaseGeradas.Controls.Add(Me.chkExcluidos)
        Me.lcBaseGeradas.Controls.Add(Me.btnPesquisa)
        Me.lcBaseGeradas.Controls.Add(Me.grdControlGeradas)
        Me.lcBaseGeradas.Controls.Add(Me.dtFinal)
        Me.lcBaseGeradas.Controls.Add(Me.dtInicial)
        Me.lcBaseGeradas.Controls.Add(Me.cboOpcaoFiltro)
        Me.lcBaseGeradas.Controls.Add(Me.txtCriterio)
        Me.lcBaseGeradas.Location = New System.Drawing.Point(24, 46)
        Me.lcBaseGeradas.Name = "lcBaseGeradas"
        Me.lcBaseGeradas.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseGeradas.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseGeradas.Root = Me.Root
        Me.lcBaseGeradas.Size = New System.Drawing.Size(960, 537)
        Me.lcBaseGeradas.TabIndex = 31
        Me.lcBaseGeradas.Text = "LayoutControl1"
        '
        'chkExcluidos
        '
        Me.chkExcluidos.Location = New System.Drawing.Point(764, 28)
        Me.chkExcluidos.MenuManager = Me.RibbonControl1
        Me.chkExcluidos.Name = "chkExcluidos"
        Me.chkExcluidos.Properties.Caption = "Exibir canceladas"
        Me.chkExcluidos.Size = New System.Drawing.Size(100, 19)
        Me.chkExcluidos.TabIndex = 10
        '
        'btnPesquisa
        '
        Me.btnPesquisa.ImageOptions.Image = CType(resources.GetObject("btnPesquisa.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPesquisa.Location = New System.Drawing.Point(868, 12)
        Me.btnPesquisa.Name = "btnPesquisa"
        Me.btnPesquisa.Size = New System.Drawing.Size(80, 36)
        Me.btnPesquisa.TabIndex = 9
        Me.btnPesquisa.Text = "Pesquisa"
        '
        'grdControlGeradas
        '
        Me.grdControlGeradas.Location = New System.Drawing.Point(12, 62)
        Me.grdControlGeradas.MainView = Me.grdViewGeradas
        Me.grdControlGeradas.MenuManager = Me.RibbonControl1
        Me.grdControlGeradas.Name = "grdControlGeradas"
        Me.grdControlGeradas.Size = New System.Drawing.Size(936, 463)
        Me.grdControlGeradas.TabIndex = 8
        Me.grdControlGeradas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewGeradas})
        '
        'grdViewGeradas
        '
        Me.grdViewGeradas.GridControl = Me.grdControlGeradas
        Me.grdViewGeradas.Name = "grdViewGeradas"
        '
        'dtFinal
        '
        Me.dtFinal.EditValue = Nothing
        Me.dtFinal.Location = New System.Drawing.Point(610, 28)
        Me.dtFinal.MenuManager = Me.RibbonControl1
        Me.dtFinal.Name = "dtFinal"
        Me.dtFinal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtFinal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtFinal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFinal.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFinal.Size = New System.Drawing.Size(150, 20)
        Me.dtFinal.TabIndex = 7
        '
        'dtInicial
        '
        Me.dtInicial.EditValue = Nothing
        Me.dtInicial.Location = New System.Drawing.Point(456, 28)
        Me.dtInicial.MenuManager = Me.RibbonControl1
        Me.dtInicial.Name = "dtInicial"
        Me.dtInicial.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicial.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicial.Size = New System.Drawing.Size(150, 20)
        Me.dtInicial.TabIndex = 6
        '
        'cboOpcaoFiltro
        '
        Me.cboOpcaoFiltro.Location = New System.Drawing.Point(12, 28)
        Me.cboOpcaoFiltro.MenuManager = Me.RibbonControl1
        Me.cboOpcaoFiltro.Name = "cboOpcaoFiltro"
        Me.cboOpcaoFiltro.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboOpcaoFiltro.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboOpcaoFiltro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOpcaoFiltro.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboOpcaoFiltro.Size = New System.Drawing.Size(150, 20)
        Me.cboOpcaoFiltro.TabIndex = 5
        '
        'txtCriterio
        '
        Me.txtCriterio.Location = New System.Drawing.Point(166, 28)
        Me.txtCriterio.MenuManager = Me.RibbonControl1
        Me.txtCriterio.Name = "txtCriterio"
        Me.txtCriterio.Size = New System.Drawing.Size(286, 20)
        Me.txtCriterio.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCriterio, Me.EmptySpaceItem1, Me.lciOpcaoProcura, Me.lciDataInicial, Me.lciDataFinal, Me.LayoutControlItem10, Me.lciBtnFiltro, Me.lciExcluidos})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(960, 537)
        Me.Root.TextVisible = False
        '
        'lciCriterio
        '
        Me.lciCriterio.Control = Me.txtCriterio
        Me.lciCriterio.Location = New System.Drawing.Point(154, 0)
        Me.lciCriterio.MaxSize = New System.Drawing.Size(304, 0)
        Me.lciCriterio.MinSize = New System.Drawing.Size(284, 24)
        Me.lciCriterio.Name = "lciCriterio"
        Me.lciCriterio.Size = New System.Drawing.Size(290, 40)
        Me.lciCriterio.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCriterio.Text = "Critério de Pesquisa"
        Me.lciCriterio.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCriterio.TextSize = New System.Drawing.Size(95, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 40)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(940, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciOpcaoProcura
        '
        Me.lciOpcaoProcura.Control = Me.cboOpcaoFiltro
        Me.lciOpcaoProcura.Location = New System.Drawing.Point(0, 0)
        Me.lciOpcaoProcura.MaxSize = New System.Drawing.Size(154, 40)
        Me.lciOpcaoProcura.MinSize = New System.Drawing.Size(154, 40)
        Me.lciOpcaoProcura.Name = "lciOpcaoProcura"
        Me.lciOpcaoProcura.Size = New System.Drawing.Size(154, 40)
        Me.lciOpcaoProcura.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOpcaoProcura.Text = "Opção de Filtro"
        Me.lciOpcaoProcura.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciOpcaoProcura.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciDataInicial
        '
        Me.lciDataInicial.Control = Me.dtInicial
        Me.lciDataInicial.Location = New System.Drawing.Point(444, 0)
        Me.lciDataInicial.MaxSize = New System.Drawing.Size(154, 0)
        Me.lciDataInicial.MinSize = New System.Drawing.Size(154, 24)
        Me.lciDataInicial.Name = "lciDataInicial"
        Me.lciDataInicial.Size = New System.Drawing.Size(154, 40)
        Me.lciDataInicial.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataInicial.Text = "Data Inicial"
        Me.lciDataInicial.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataInicial.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciDataFinal
        '
        Me.lciDataFinal.Control = Me.dtFinal
        Me.lciDataFinal.Location = New System.Drawing.Point(598, 0)
        Me.lciDataFinal.MaxSize = New System.Drawing.Size(154, 0)
        Me.lciDataFinal.MinSize = New System.Drawing.Size(154, 24)
        Me.lciDataFinal.Name = "lciDataFinal"
        Me.lciDataFinal.Size = New System.Drawing.Size(154, 40)
        Me.lciDataFinal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataFinal.Text = "Data Final"
        Me.lciDataFinal.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataFinal.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.grdControlGeradas
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(940, 467)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'lciBtnFiltro
        '
        Me.lciBtnFiltro.Control = Me.btnPesquisa
        Me.lciBtnFiltro.Location = New System.Drawing.Point(856, 0)
        Me.lciBtnFiltro.MaxSize = New System.Drawing.Size(84, 0)
        Me.lciBtnFiltro.MinSize = New System.Drawing.Size(84, 26)
        Me.lciBtnFiltro.Name = "lciBtnFiltro"
        Me.lciBtnFiltro.Size = New System.Drawing.Size(84, 40)
        Me.lciBtnFiltro.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFiltro.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFiltro.TextVisible = False
        '
        'lciExcluidos
        '
        Me.lciExcluidos.Control = Me.chkExcluidos
        Me.lciExcluidos.Location = New System.Drawing.Point(752, 0)
        Me.lciExcluidos.MaxSize = New System.Drawing.Size(104, 0)
        Me.lciExcluidos.MinSize = New System.Drawing.Size(104, 23)
        Me.lciExcluidos.Name = "lciExcluidos"
        Me.lciExcluidos.Size = New System.Drawing.Size(104, 40)
        Me.lciExcluidos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciExcluidos.Text = " "
        Me.lciExcluidos.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciExcluidos.TextSize = New System.Drawing.Size(95, 13)
        '
        'txtValorManual
        '
        Me.txtValorManual.Location = New System.Drawing.Point(160, 336)
        Me.txtValorManual.MenuManager = Me.RibbonControl1
        Me.txtValorManual.Name = "txtValorManual"
        Me.txtValorManual.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorManual.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorManual.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValorManual.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValorManual.Size = New System.Drawing.Size(100, 20)
        Me.txtValorManual.TabIndex = 30
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(852, 254)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(120, 20)
        Me.lblEmail.TabIndex = 27
        '
        'lblCnpj
        '
        Me.lblCnpj.Location = New System.Drawing.Point(822, 174)
        Me.lblCnpj.Name = "lblCnpj"
        Me.lblCnpj.Size = New System.Drawing.Size(150, 20)
        Me.lblCnpj.TabIndex = 26
        '
        'lblTotal
        '
        Me.lblTotal.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Appearance.Options.UseFont = True
        Me.lblTotal.Appearance.Options.UseTextOptions = True
        Me.lblTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotal.Location = New System.Drawing.Point(852, 336)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(120, 20)
        Me.lblTotal.TabIndex = 25
        Me.lblTotal.Text = "0,00"
        '
        'txtDescricao
        '
        Me.txtDescricao.Location = New System.Drawing.Point(36, 376)
        Me.txtDescricao.MenuManager = Me.RibbonControl1
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Size = New System.Drawing.Size(936, 195)
        Me.txtDescricao.TabIndex = 24
        '
        'lblAliquota
        '
        Me.lblAliquota.Appearance.Options.UseTextOptions = True
        Me.lblAliquota.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblAliquota.Location = New System.Drawing.Point(728, 336)
        Me.lblAliquota.Name = "lblAliquota"
        Me.lblAliquota.Size = New System.Drawing.Size(120, 20)
        Me.lblAliquota.TabIndex = 22
        Me.lblAliquota.Text = "0,00"
        '
        'lblNomeServico
        '
        Me.lblNomeServico.Location = New System.Drawing.Point(418, 336)
        Me.lblNomeServico.Name = "lblNomeServico"
        Me.lblNomeServico.Size = New System.Drawing.Size(306, 20)
        Me.lblNomeServico.TabIndex = 21
        '
        'lblCodigoServico
        '
        Me.lblCodigoServico.Location = New System.Drawing.Point(264, 336)
        Me.lblCodigoServico.Name = "lblCodigoServico"
        Me.lblCodigoServico.Size = New System.Drawing.Size(150, 20)
        Me.lblCodigoServico.TabIndex = 20
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.Location = New System.Drawing.Point(36, 336)
        Me.txtCodigoProduto.MenuManager = Me.RibbonControl1
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoProduto.Size = New System.Drawing.Size(120, 20)
        Me.txtCodigoProduto.TabIndex = 2
        '
        'dtEmissao
        '
        Me.dtEmissao.EditValue = New Date(2024, 5, 2, 11, 57, 14, 42)
        Me.dtEmissao.EnterMoveNextControl = True
        Me.dtEmissao.Location = New System.Drawing.Point(368, 92)
        Me.dtEmissao.MenuManager = Me.RibbonControl1
        Me.dtEmissao.Name = "dtEmissao"
        Me.dtEmissao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtEmissao.Properties.Appearance.Options.UseFont = True
        Me.dtEmissao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEmissao.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEmissao.Size = New System.Drawing.Size(120, 20)
        Me.dtEmissao.TabIndex = 0
        '
        'lblNumeroControle
        '
        Me.lblNumeroControle.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblNumeroControle.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroControle.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblNumeroControle.Appearance.Options.UseBackColor = True
        Me.lblNumeroControle.Appearance.Options.UseFont = True
        Me.lblNumeroControle.Appearance.Options.UseForeColor = True
        Me.lblNumeroControle.Location = New System.Drawing.Point(36, 92)
        Me.lblNumeroControle.Name = "lblNumeroControle"
        Me.lblNumeroControle.Size = New System.Drawing.Size(80, 20)
        Me.lblNumeroControle.TabIndex = 17
        '
        'lblNumeroRps
        '
        Me.lblNumeroRps.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblNumeroRps.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroRps.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblNumeroRps.Appearance.Options.UseBackColor = True
        Me.lblNumeroRps.Appearance.Options.UseFont = True
        Me.lblNumeroRps.Appearance.Options.UseForeColor = True
        Me.lblNumeroRps.Location = New System.Drawing.Point(244, 92)
        Me.lblNumeroRps.Name = "lblNumeroRps"
        Me.lblNumeroRps.Size = New System.Drawing.Size(120, 20)
        Me.lblNumeroRps.TabIndex = 16
        '
        'lblSerieRps
        '
        Me.lblSerieRps.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblSerieRps.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSerieRps.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblSerieRps.Appearance.Options.UseBackColor = True
        Me.lblSerieRps.Appearance.Options.UseFont = True
        Me.lblSerieRps.Appearance.Options.UseForeColor = True
        Me.lblSerieRps.Location = New System.Drawing.Point(120, 92)
        Me.lblSerieRps.Name = "lblSerieRps"
        Me.lblSerieRps.Size = New System.Drawing.Size(120, 20)
        Me.lblSerieRps.TabIndex = 15
        '
        'lblCodigoIbge
        '
        Me.lblCodigoIbge.Location = New System.Drawing.Point(698, 254)
        Me.lblCodigoIbge.Name = "lblCodigoIbge"
        Me.lblCodigoIbge.Size = New System.Drawing.Size(150, 20)
        Me.lblCodigoIbge.TabIndex = 14
        '
        'lblEstado
        '
        Me.lblEstado.Location = New System.Drawing.Point(634, 254)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(60, 20)
        Me.lblEstado.TabIndex = 13
        '
        'lblCidade
        '
        Me.lblCidade.Location = New System.Drawing.Point(190, 254)
        Me.lblCidade.Name = "lblCidade"
        Me.lblCidade.Size = New System.Drawing.Size(440, 20)
        Me.lblCidade.TabIndex = 12
        '
        'lblBairro
        '
        Me.lblBairro.Location = New System.Drawing.Point(36, 254)
        Me.lblBairro.Name = "lblBairro"
        Me.lblBairro.Size = New System.Drawing.Size(150, 20)
        Me.lblBairro.TabIndex = 11
        '
        'lblComplemento
        '
        Me.lblComplemento.Location = New System.Drawing.Point(657, 214)
        Me.lblComplemento.Name = "lblComplemento"
        Me.lblComplemento.Size = New System.Drawing.Size(315, 20)
        Me.lblComplemento.TabIndex = 10
        '
        'lblNumeroEndereco
        '
        Me.lblNumeroEndereco.Location = New System.Drawing.Point(587, 214)
        Me.lblNumeroEndereco.Name = "lblNumeroEndereco"
        Me.lblNumeroEndereco.Size = New System.Drawing.Size(66, 20)
        Me.lblNumeroEndereco.TabIndex = 9
        '
        'lblEndereco
        '
        Me.lblEndereco.Location = New System.Drawing.Point(160, 214)
        Me.lblEndereco.Name = "lblEndereco"
        Me.lblEndereco.Size = New System.Drawing.Size(423, 20)
        Me.lblEndereco.TabIndex = 8
        '
        'lblCep
        '
        Me.lblCep.Location = New System.Drawing.Point(36, 214)
        Me.lblCep.Name = "lblCep"
        Me.lblCep.Size = New System.Drawing.Size(120, 20)
        Me.lblCep.TabIndex = 7
        '
        'lblRazaoSocial
        '
        Me.lblRazaoSocial.Location = New System.Drawing.Point(294, 174)
        Me.lblRazaoSocial.Name = "lblRazaoSocial"
        Me.lblRazaoSocial.Size = New System.Drawing.Size(524, 20)
        Me.lblRazaoSocial.TabIndex = 6
        '
        'lblFantasia
        '
        Me.lblFantasia.Location = New System.Drawing.Point(140, 174)
        Me.lblFantasia.Name = "lblFantasia"
        Me.lblFantasia.Size = New System.Drawing.Size(150, 20)
        Me.lblFantasia.TabIndex = 5
        '
        'txtCodigoCliente
        '
        Me.txtCodigoCliente.EnterMoveNextControl = True
        Me.txtCodigoCliente.Location = New System.Drawing.Point(36, 174)
        Me.txtCodigoCliente.MenuManager = Me.RibbonControl1
        Me.txtCodigoCliente.Name = "txtCodigoCliente"
        Me.txtCodigoCliente.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoCliente.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoCliente.Size = New System.Drawing.Size(100, 20)
        Me.txtCodigoCliente.TabIndex = 1
        '
        'grdControlPendente
        '
        Me.grdControlPendente.Location = New System.Drawing.Point(24, 62)
        Me.grdControlPendente.MainView = Me.grdViewPendente
        Me.grdControlPendente.MenuManager = Me.RibbonControl1
        Me.grdControlPendente.Name = "grdControlPendente"
        Me.grdControlPendente.Size = New System.Drawing.Size(960, 521)
        Me.grdControlPendente.TabIndex = 29
        Me.grdControlPendente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPendente})
        '
        'grdViewPendente
        '
        Me.grdViewPendente.GridControl = Me.grdControlPendente
        Me.grdViewPendente.Name = "grdViewPendente"
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabGeral})
        Me.lcgBase.Name = "lcgBase"
        Me.lcgBase.Size = New System.Drawing.Size(1008, 607)
        Me.lcgBase.TextVisible = False
        '
        'tabGeral
        '
        Me.tabGeral.Location = New System.Drawing.Point(0, 0)
        Me.tabGeral.Name = "tabGeral"
        Me.tabGeral.SelectedTabPage = Me.tabEmissao
        Me.tabGeral.SelectedTabPageIndex = 0
        Me.tabGeral.Size = New System.Drawing.Size(988, 587)
        Me.tabGeral.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabEmissao, Me.tabPendente, Me.tabGeradas})
        '
        'tabGeradas
        '
        Me.tabGeradas.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.tabGeradas.Location = New System.Drawing.Point(0, 0)
        Me.tabGeradas.Name = "tabGeradas"
        Me.tabGeradas.Size = New System.Drawing.Size(964, 541)
        Me.tabGeradas.Text = "Geradas"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.lcBaseGeradas
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(964, 541)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'tabEmissao
        '
        Me.tabEmissao.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroup4})
        Me.tabEmissao.Location = New System.Drawing.Point(0, 0)
        Me.tabEmissao.Name = "tabEmissao"
        Me.tabEmissao.Size = New System.Drawing.Size(964, 541)
        Me.tabEmissao.Text = "Emissão"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciNumeroControle, Me.lciSerie, Me.lciNumeroRps, Me.lciDataEmissao})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(964, 82)
        Me.LayoutControlGroup2.Text = "Identificação"
        '
        'lciNumeroControle
        '
        Me.lciNumeroControle.Control = Me.lblNumeroControle
        Me.lciNumeroControle.Location = New System.Drawing.Point(0, 0)
        Me.lciNumeroControle.MaxSize = New System.Drawing.Size(84, 0)
        Me.lciNumeroControle.MinSize = New System.Drawing.Size(84, 17)
        Me.lciNumeroControle.Name = "lciNumeroControle"
        Me.lciNumeroControle.Size = New System.Drawing.Size(84, 40)
        Me.lciNumeroControle.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNumeroControle.Text = "Numero Ctrl"
        Me.lciNumeroControle.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNumeroControle.TextSize = New System.Drawing.Size(339, 13)
        '
        'lciSerie
        '
        Me.lciSerie.Control = Me.lblSerieRps
        Me.lciSerie.Location = New System.Drawing.Point(84, 0)
        Me.lciSerie.MaxSize = New System.Drawing.Size(124, 40)
        Me.lciSerie.MinSize = New System.Drawing.Size(124, 40)
        Me.lciSerie.Name = "lciSerie"
        Me.lciSerie.Size = New System.Drawing.Size(124, 40)
        Me.lciSerie.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSerie.Text = "Prox. Série Rps"
        Me.lciSerie.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSerie.TextSize = New System.Drawing.Size(339, 13)
        '
        'lciNumeroRps
        '
        Me.lciNumeroRps.Control = Me.lblNumeroRps
        Me.lciNumeroRps.Location = New System.Drawing.Point(208, 0)
        Me.lciNumeroRps.MaxSize = New System.Drawing.Size(124, 40)
        Me.lciNumeroRps.MinSize = New System.Drawing.Size(124, 40)
        Me.lciNumeroRps.Name = "lciNumeroRps"
        Me.lciNumeroRps.Size = New System.Drawing.Size(124, 40)
        Me.lciNumeroRps.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNumeroRps.Text = "Prox. Numero Rps"
        Me.lciNumeroRps.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNumeroRps.TextSize = New System.Drawing.Size(339, 13)
        '
        'lciDataEmissao
        '
        Me.lciDataEmissao.Control = Me.dtEmissao
        Me.lciDataEmissao.Location = New System.Drawing.Point(332, 0)
        Me.lciDataEmissao.MaxSize = New System.Drawing.Size(124, 40)
        Me.lciDataEmissao.MinSize = New System.Drawing.Size(124, 40)
        Me.lciDataEmissao.Name = "lciDataEmissao"
        Me.lciDataEmissao.Size = New System.Drawing.Size(608, 40)
        Me.lciDataEmissao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataEmissao.Text = "Data Emissão"
        Me.lciDataEmissao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataEmissao.TextSize = New System.Drawing.Size(339, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciFantasia, Me.LayoutControlItem1, Me.lciCep, Me.lciEndereco, Me.lciNumero, Me.lciComplemento, Me.lciCodigoCliente, Me.lciBairro, Me.lciCidade, Me.lciEstado, Me.lciCodigoCidade, Me.LayoutControlItem2, Me.LayoutControlItem3})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(964, 162)
        Me.LayoutControlGroup3.Text = "Tomador"
        '
        'lciFantasia
        '
        Me.lciFantasia.Control = Me.lblFantasia
        Me.lciFantasia.Location = New System.Drawing.Point(104, 0)
        Me.lciFantasia.MaxSize = New System.Drawing.Size(154, 40)
        Me.lciFantasia.MinSize = New System.Drawing.Size(154, 40)
        Me.lciFantasia.Name = "lciFantasia"
        Me.lciFantasia.Size = New System.Drawing.Size(154, 40)
        Me.lciFantasia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFantasia.Text = "Nome Fantasia"
        Me.lciFantasia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFantasia.TextSize = New System.Drawing.Size(339, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.lblRazaoSocial
        Me.LayoutControlItem1.Location = New System.Drawing.Point(258, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(528, 40)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Razão Social"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(339, 13)
        '
        'lciCep
        '
        Me.lciCep.Control = Me.lblCep
        Me.lciCep.Location = New System.Drawing.Point(0, 40)
        Me.lciCep.MaxSize = New System.Drawing.Size(124, 40)
        Me.lciCep.MinSize = New System.Drawing.Size(124, 40)
        Me.lciCep.Name = "lciCep"
        Me.lciCep.Size = New System.Drawing.Size(124, 40)
        Me.lciCep.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCep.Text = "Cep"
        Me.lciCep.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCep.TextSize = New System.Drawing.Size(339, 13)
        '
        'lciEndereco
        '
        Me.lciEndereco.Control = Me.lblEndereco
        Me.lciEndereco.Location = New System.Drawing.Point(124, 40)
        Me.lciEndereco.MinSize = New System.Drawing.Size(70, 17)
        Me.lciEndereco.Name = "lciEndereco"
        Me.lciEndereco.Size = New System.Drawing.Size(427, 40)
        Me.lciEndereco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEndereco.Text = "Endereco"
        Me.lciEndereco.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciEndereco.TextSize = New System.Drawing.Size(339, 13)
        '
        'lciNumero
        '
        Me.lciNumero.Control = Me.lblNumeroEndereco
        Me.lciNumero.Location = New System.Drawing.Point(551, 40)
        Me.lciNumero.MinSize = New System.Drawing.Size(70, 17)
        Me.lciNumero.Name = "lciNumero"
        Me.lciNumero.Size = New System.Drawing.Size(70, 40)
        Me.lciNumero.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNumero.Text = "Numero"
        Me.lciNumero.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNumero.TextSize = New System.Drawing.Size(339, 13)
        '
        'lciComplemento
        '
        Me.lciComplemento.Control = Me.lblComplemento
        Me.lciComplemento.Location = New System.Drawing.Point(621, 40)
        Me.lciComplemento.MinSize = New System.Drawing.Size(70, 17)
        Me.lciComplemento.Name = "lciComplemento"
        Me.lciComplemento.Size = New System.Drawing.Size(319, 40)
        Me.lciComplemento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciComplemento.Text = "Complemento"
        Me.lciComplemento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciComplemento.TextSize = New System.Drawing.Size(339, 13)
        '
        'lciCodigoCliente
        '
        Me.lciCodigoCliente.Control = Me.txtCodigoCliente
        Me.lciCodigoCliente.Location = New System.Drawing.Point(0, 0)
        Me.lciCodigoCliente.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciCodigoCliente.MinSize = New System.Drawing.Size(104, 40)
        Me.lciCodigoCliente.Name = "lciCodigoCliente"
        Me.lciCodigoCliente.Size = New System.Drawing.Size(104, 40)
        Me.lciCodigoCliente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCodigoCliente.Text = "Código Cliente"
        Me.lciCodigoCliente.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCodigoCliente.TextSize = New System.Drawing.Size(339, 13)
        '
        'lciBairro
        '
        Me.lciBairro.Control = Me.lblBairro
        Me.lciBairro.Location = New System.Drawing.Point(0, 80)
        Me.lciBairro.MaxSize = New System.Drawing.Size(154, 40)
        Me.lciBairro.MinSize = New System.Drawing.Size(154, 40)
        Me.lciBairro.Name = "lciBairro"
        Me.lciBairro.Size = New System.Drawing.Size(154, 40)
        Me.lciBairro.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBairro.Text = "Bairro"
        Me.lciBairro.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciBairro.TextSize = New System.Drawing.Size(339, 13)
        '
        'lciCidade
        '
        Me.lciCidade.Control = Me.lblCidade
        Me.lciCidade.Location = New System.Drawing.Point(154, 80)
        Me.lciCidade.MinSize = New System.Drawing.Size(70, 17)
        Me.lciCidade.Name = "lciCidade"
        Me.lciCidade.Size = New System.Drawing.Size(444, 40)
        Me.lciCidade.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCidade.Text = "Cidade"
        Me.lciCidade.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCidade.TextSize = New System.Drawing.Size(339, 13)
        '
        'lciEstado
        '
        Me.lciEstado.Control = Me.lblEstado
        Me.lciEstado.Location = New System.Drawing.Point(598, 80)
        Me.lciEstado.MaxSize = New System.Drawing.Size(64, 0)
        Me.lciEstado.MinSize = New System.Drawing.Size(64, 17)
        Me.lciEstado.Name = "lciEstado"
        Me.lciEstado.Size = New System.Drawing.Size(64, 40)
        Me.lciEstado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEstado.Text = "Estado"
        Me.lciEstado.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciEstado.TextSize = New System.Drawing.Size(339, 13)
        '
        'lciCodigoCidade
        '
        Me.lciCodigoCidade.Control = Me.lblCodigoIbge
        Me.lciCodigoCidade.Location = New System.Drawing.Point(662, 80)
        Me.lciCodigoCidade.MaxSize = New System.Drawing.Size(154, 40)
        Me.lciCodigoCidade.MinSize = New System.Drawing.Size(154, 40)
        Me.lciCodigoCidade.Name = "lciCodigoCidade"
        Me.lciCodigoCidade.Size = New System.Drawing.Size(154, 40)
        Me.lciCodigoCidade.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCodigoCidade.Text = "Codigo Ibge"
        Me.lciCodigoCidade.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCodigoCidade.TextSize = New System.Drawing.Size(339, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.lblCnpj
        Me.LayoutControlItem2.Location = New System.Drawing.Point(786, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(154, 40)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(154, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(154, 40)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Cpf/Cnpj"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(339, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.lblEmail
        Me.LayoutControlItem3.Location = New System.Drawing.Point(816, 80)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(124, 0)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Email"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(339, 13)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCodigoProduto, Me.lciCodigoServico, Me.lciNomeServico, Me.lciAliquota, Me.lciDescricao, Me.lciTotal, Me.lciValorManual})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 244)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(964, 297)
        Me.LayoutControlGroup4.Text = "Serviço"
        '
        'lciCodigoProduto
        '
        Me.lciCodigoProduto.Control = Me.txtCodigoProduto
        Me.lciCodigoProduto.Location = New System.Drawing.Point(0, 0)
        Me.lciCodigoProduto.MaxSize = New System.Drawing.Size(124, 40)
        Me.lciCodigoProduto.MinSize = New System.Drawing.Size(124, 40)
        Me.lciCodigoProduto.Name = "lciCodigoProduto"
        Me.lciCodigoProduto.Size = New System.Drawing.Size(124, 40)
        Me.lciCodigoProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCodigoProduto.Text = "Código"
        Me.lciCodigoProduto.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCodigoProduto.TextSize = New System.Drawing.Size(339, 13)
        '
        'lciCodigoServico
        '
        Me.lciCodigoServico.Control = Me.lblCodigoServico
        Me.lciCodigoServico.Location = New System.Drawing.Point(228, 0)
        Me.lciCodigoServico.MaxSize = New System.Drawing.Size(154, 40)
        Me.lciCodigoServico.MinSize = New System.Drawing.Size(154, 40)
        Me.lciCodigoServico.Name = "lciCodigoServico"
        Me.lciCodigoServico.Size = New System.Drawing.Size(154, 40)
        Me.lciCodigoServico.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCodigoServico.Text = "Código Serviço"
        Me.lciCodigoServico.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCodigoServico.TextSize = New System.Drawing.Size(339, 13)
        '
        'lciNomeServico
        '
        Me.lciNomeServico.Control = Me.lblNomeServico
        Me.lciNomeServico.Location = New System.Drawing.Point(382, 0)
        Me.lciNomeServico.MinSize = New System.Drawing.Size(76, 17)
        Me.lciNomeServico.Name = "lciNomeServico"
        Me.lciNomeServico.Size = New System.Drawing.Size(310, 40)
        Me.lciNomeServico.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNomeServico.Text = "Nnme Serviço"
        Me.lciNomeServico.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNomeServico.TextSize = New System.Drawing.Size(339, 13)
        '
        'lciAliquota
        '
        Me.lciAliquota.Control = Me.lblAliquota
        Me.lciAliquota.Location = New System.Drawing.Point(692, 0)
        Me.lciAliquota.MaxSize = New System.Drawing.Size(124, 0)
        Me.lciAliquota.MinSize = New System.Drawing.Size(124, 17)
        Me.lciAliquota.Name = "lciAliquota"
        Me.lciAliquota.Size = New System.Drawing.Size(124, 40)
        Me.lciAliquota.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciAliquota.Text = "Aliquota %"
        Me.lciAliquota.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciAliquota.TextSize = New System.Drawing.Size(339, 13)
        '
        'lciDescricao
        '
        Me.lciDescricao.Control = Me.txtDescricao
        Me.lciDescricao.Location = New System.Drawing.Point(0, 40)
        Me.lciDescricao.MinSize = New System.Drawing.Size(113, 20)
        Me.lciDescricao.Name = "lciDescricao"
        Me.lciDescricao.Size = New System.Drawing.Size(940, 215)
        Me.lciDescricao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDescricao.Text = "Descrição"
        Me.lciDescricao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDescricao.TextSize = New System.Drawing.Size(339, 13)
        '
        'lciTotal
        '
        Me.lciTotal.Control = Me.lblTotal
        Me.lciTotal.Location = New System.Drawing.Point(816, 0)
        Me.lciTotal.MaxSize = New System.Drawing.Size(124, 0)
        Me.lciTotal.MinSize = New System.Drawing.Size(124, 17)
        Me.lciTotal.Name = "lciTotal"
        Me.lciTotal.Size = New System.Drawing.Size(124, 40)
        Me.lciTotal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTotal.Text = "Total"
        Me.lciTotal.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTotal.TextSize = New System.Drawing.Size(339, 13)
        Me.lciTotal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciValorManual
        '
        Me.lciValorManual.Control = Me.txtValorManual
        Me.lciValorManual.Location = New System.Drawing.Point(124, 0)
        Me.lciValorManual.MaxSize = New System.Drawing.Size(104, 0)
        Me.lciValorManual.MinSize = New System.Drawing.Size(104, 24)
        Me.lciValorManual.Name = "lciValorManual"
        Me.lciValorManual.Size = New System.Drawing.Size(104, 40)
        Me.lciValorManual.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciValorManual.Text = "Valor"
        Me.lciValorManual.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciValorManual.TextSize = New System.Drawing.Size(339, 13)
        '
        'tabPendente
        '
        Me.tabPendente.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciPendentes})
        Me.tabPendente.Location = New System.Drawing.Point(0, 0)
        Me.tabPendente.Name = "tabPendente"
        Me.tabPendente.Size = New System.Drawing.Size(964, 541)
        Me.tabPendente.Text = "Pendente"
        '
        'lciPendentes
        '
        Me.lciPendentes.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciPendentes.AppearanceItemCaption.Options.UseFont = True
        Me.lciPendentes.Control = Me.grdControlPendente
        Me.lciPendentes.Location = New System.Drawing.Point(0, 0)
        Me.lciPendentes.MinSize = New System.Drawing.Size(104, 24)
        Me.lciPendentes.Name = "lciPendentes"
        Me.lciPendentes.Size = New System.Drawing.Size(964, 541)
        Me.lciPendentes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPendentes.Text = "Duplo Click = Carrega NFSe / Delete = Deleta NFSe Pendente"
        Me.lciPendentes.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPendentes.TextSize = New System.Drawing.Size(339, 13)
        '
        'frm_nfse_emissor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.KeyPreview = True
        Me.Name = "frm_nfse_emissor"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Emissor NFSe"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.lcBaseGeradas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseGeradas.ResumeLayout(False)
        CType(Me.chkExcluidos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlGeradas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewGeradas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOpcaoFiltro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCriterio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCriterio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOpcaoProcura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataInicial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataFinal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciExcluidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorManual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEmissao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEmissao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabGeral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabGeradas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabEmissao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNumeroControle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSerie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNumeroRps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataEmissao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFantasia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEndereco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNumero, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciComplemento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCodigoCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBairro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEstado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCodigoCidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCodigoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCodigoServico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNomeServico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAliquota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDescricao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciValorManual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
