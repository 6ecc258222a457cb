Partial Class frm_cadastro_grupo_fiscal
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
<System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_grupo_fiscal))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rbnNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnExcluir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlGrupoFiscal = New DevExpress.XtraGrid.GridControl()
        Me.grdViewGrupoFiscal = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.rdoGrpNfeSat = New DevExpress.XtraEditors.RadioGroup()
        Me.tabImpostos = New DevExpress.XtraTab.XtraTabControl()
        Me.tabPgICMS = New DevExpress.XtraTab.XtraTabPage()
        Me.lcBaseIcms = New DevExpress.XtraLayout.LayoutControl()
        Me.pnlIcms = New DevExpress.XtraEditors.PanelControl()
        Me.cmbGrupoIcms = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcGrpBaseIcms = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCmbGrupoIcms = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPnlIcms = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabPgIpi = New DevExpress.XtraTab.XtraTabPage()
        Me.lcBaseIpi = New DevExpress.XtraLayout.LayoutControl()
        Me.pnlIpi = New DevExpress.XtraEditors.PanelControl()
        Me.cmbGrupoIpi = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcGrpBaseIpi = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGrupoIpi = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPnlIpi = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabPgPis = New DevExpress.XtraTab.XtraTabPage()
        Me.lcBasePis = New DevExpress.XtraLayout.LayoutControl()
        Me.pnlPis = New DevExpress.XtraEditors.PanelControl()
        Me.cmbGrupoPis = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcGrpBasePis = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGrupoPis = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPnlPis = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabPgCofins = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.pnlCofins = New DevExpress.XtraEditors.PanelControl()
        Me.cmbGrupoCofins = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGrupoCofins = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPnlCofins = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabPgIss = New DevExpress.XtraTab.XtraTabPage()
        Me.lcBaseIss = New DevExpress.XtraLayout.LayoutControl()
        Me.pnlIss = New DevExpress.XtraEditors.PanelControl()
        Me.cmbGrupoIss = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcGrpBaseIss = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGrupoIss = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPnlIss = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tbPgIcmsInterestadual = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtFCPInterestadual = New DevExpress.XtraEditors.TextEdit()
        Me.cmbAliquotaProvisorio = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbAliquotaEnvolvidas = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtAliquotaDestino = New DevExpress.XtraEditors.TextEdit()
        Me.chkIcmsInterestadual = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciChkHabilitaInterestadual = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciInterestadualUfDestino = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciInterestadualAliquotaEnvolvida = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciInterestadualAliquotaProvisoria = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciInterestadualFCP = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cmbEstadoDestino = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbEstadoOrigem = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCategoria = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciRdoGrpNfeSat = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDescricaoGrupo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEstadoOrigem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEstadoDestino = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTabImpostos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdGrupoFiscal = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlGrupoFiscal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewGrupoFiscal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoGrpNfeSat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabImpostos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabImpostos.SuspendLayout()
        Me.tabPgICMS.SuspendLayout()
        CType(Me.lcBaseIcms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseIcms.SuspendLayout()
        CType(Me.pnlIcms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGrupoIcms.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseIcms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbGrupoIcms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPnlIcms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPgIpi.SuspendLayout()
        CType(Me.lcBaseIpi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseIpi.SuspendLayout()
        CType(Me.pnlIpi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGrupoIpi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseIpi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrupoIpi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPnlIpi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPgPis.SuspendLayout()
        CType(Me.lcBasePis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBasePis.SuspendLayout()
        CType(Me.pnlPis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGrupoPis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBasePis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrupoPis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPnlPis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPgCofins.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.pnlCofins, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGrupoCofins.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrupoCofins, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPnlCofins, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPgIss.SuspendLayout()
        CType(Me.lcBaseIss, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseIss.SuspendLayout()
        CType(Me.pnlIss, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGrupoIss.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseIss, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrupoIss, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPnlIss, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPgIcmsInterestadual.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.txtFCPInterestadual.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAliquotaProvisorio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAliquotaEnvolvidas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAliquotaDestino.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIcmsInterestadual.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkHabilitaInterestadual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciInterestadualUfDestino, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciInterestadualAliquotaEnvolvida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciInterestadualAliquotaProvisoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciInterestadualFCP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEstadoDestino.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEstadoOrigem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRdoGrpNfeSat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDescricaoGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEstadoOrigem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEstadoDestino, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTabImpostos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdGrupoFiscal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 702)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 27)
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Id = 5
        Me.lblEmpresa.ImageOptions.Image = CType(resources.GetObject("lblEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.lblEmpresa.ImageOptions.LargeImage = CType(resources.GetObject("lblEmpresa.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.btnVoltar, Me.lblEmpresa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 6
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
        Me.btnNovo.LargeWidth = 60
        Me.btnNovo.Name = "btnNovo"
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Inserir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGravar.Id = 2
        Me.btnGravar.ImageOptions.LargeImage = My.Resources.Resources.save
        Me.btnGravar.LargeWidth = 60
        Me.btnGravar.Name = "btnGravar"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        Me.btnExcluir.Id = 3
        Me.btnExcluir.ImageOptions.LargeImage = My.Resources.Resources.excluir
        Me.btnExcluir.Name = "btnExcluir"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Id = 4
        Me.btnVoltar.ImageOptions.LargeImage = My.Resources.Resources.voltar
        Me.btnVoltar.Name = "btnVoltar"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rbnNovo, Me.rbnGravar, Me.rbnExcluir, Me.rbnVoltar})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'rbnNovo
        '
        Me.rbnNovo.AllowTextClipping = False
        Me.rbnNovo.ItemLinks.Add(Me.btnNovo)
        Me.rbnNovo.Name = "rbnNovo"
        Me.rbnNovo.ShowCaptionButton = False
        '
        'rbnGravar
        '
        Me.rbnGravar.AllowTextClipping = False
        Me.rbnGravar.ItemLinks.Add(Me.btnGravar)
        Me.rbnGravar.Name = "rbnGravar"
        Me.rbnGravar.ShowCaptionButton = False
        '
        'rbnExcluir
        '
        Me.rbnExcluir.AllowTextClipping = False
        Me.rbnExcluir.ItemLinks.Add(Me.btnExcluir)
        Me.rbnExcluir.Name = "rbnExcluir"
        Me.rbnExcluir.ShowCaptionButton = False
        '
        'rbnVoltar
        '
        Me.rbnVoltar.AllowTextClipping = False
        Me.rbnVoltar.ItemLinks.Add(Me.btnVoltar)
        Me.rbnVoltar.Name = "rbnVoltar"
        Me.rbnVoltar.ShowCaptionButton = False
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.grdControlGrupoFiscal)
        Me.lcBase.Controls.Add(Me.rdoGrpNfeSat)
        Me.lcBase.Controls.Add(Me.tabImpostos)
        Me.lcBase.Controls.Add(Me.cmbEstadoDestino)
        Me.lcBase.Controls.Add(Me.cmbEstadoOrigem)
        Me.lcBase.Controls.Add(Me.cmbCategoria)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 77)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(446, 155, 650, 400))
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrpBase
        Me.lcBase.Size = New System.Drawing.Size(1008, 625)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'grdControlGrupoFiscal
        '
        Me.grdControlGrupoFiscal.Location = New System.Drawing.Point(15, 445)
        Me.grdControlGrupoFiscal.MainView = Me.grdViewGrupoFiscal
        Me.grdControlGrupoFiscal.MenuManager = Me.RibbonControl1
        Me.grdControlGrupoFiscal.Name = "grdControlGrupoFiscal"
        Me.grdControlGrupoFiscal.Size = New System.Drawing.Size(978, 165)
        Me.grdControlGrupoFiscal.TabIndex = 7
        Me.grdControlGrupoFiscal.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewGrupoFiscal})
        '
        'grdViewGrupoFiscal
        '
        Me.grdViewGrupoFiscal.GridControl = Me.grdControlGrupoFiscal
        Me.grdViewGrupoFiscal.Name = "grdViewGrupoFiscal"
        '
        'rdoGrpNfeSat
        '
        Me.rdoGrpNfeSat.EditValue = True
        Me.rdoGrpNfeSat.EnterMoveNextControl = True
        Me.rdoGrpNfeSat.Location = New System.Drawing.Point(15, 15)
        Me.rdoGrpNfeSat.MenuManager = Me.RibbonControl1
        Me.rdoGrpNfeSat.Name = "rdoGrpNfeSat"
        Me.rdoGrpNfeSat.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "NFCe/SAT"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "NFe")})
        Me.rdoGrpNfeSat.Size = New System.Drawing.Size(150, 40)
        Me.rdoGrpNfeSat.TabIndex = 0
        '
        'tabImpostos
        '
        Me.tabImpostos.Location = New System.Drawing.Point(15, 59)
        Me.tabImpostos.Name = "tabImpostos"
        Me.tabImpostos.SelectedTabPage = Me.tabPgICMS
        Me.tabImpostos.Size = New System.Drawing.Size(978, 382)
        Me.tabImpostos.TabIndex = 6
        Me.tabImpostos.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPgICMS, Me.tabPgIpi, Me.tabPgPis, Me.tabPgCofins, Me.tabPgIss, Me.tbPgIcmsInterestadual})
        '
        'tabPgICMS
        '
        Me.tabPgICMS.Controls.Add(Me.lcBaseIcms)
        Me.tabPgICMS.Name = "tabPgICMS"
        Me.tabPgICMS.Size = New System.Drawing.Size(972, 354)
        Me.tabPgICMS.Text = "ICMS"
        '
        'lcBaseIcms
        '
        Me.lcBaseIcms.AllowCustomization = False
        Me.lcBaseIcms.Controls.Add(Me.pnlIcms)
        Me.lcBaseIcms.Controls.Add(Me.cmbGrupoIcms)
        Me.lcBaseIcms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseIcms.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseIcms.Name = "lcBaseIcms"
        Me.lcBaseIcms.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseIcms.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseIcms.Root = Me.lcGrpBaseIcms
        Me.lcBaseIcms.Size = New System.Drawing.Size(972, 354)
        Me.lcBaseIcms.TabIndex = 0
        Me.lcBaseIcms.Text = "LayoutControl1"
        '
        'pnlIcms
        '
        Me.pnlIcms.Appearance.BackColor = System.Drawing.Color.White
        Me.pnlIcms.Appearance.Options.UseBackColor = True
        Me.pnlIcms.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIcms.Location = New System.Drawing.Point(12, 52)
        Me.pnlIcms.Name = "pnlIcms"
        Me.pnlIcms.Size = New System.Drawing.Size(948, 250)
        Me.pnlIcms.TabIndex = 5
        '
        'cmbGrupoIcms
        '
        Me.cmbGrupoIcms.EnterMoveNextControl = True
        Me.cmbGrupoIcms.Location = New System.Drawing.Point(12, 28)
        Me.cmbGrupoIcms.MenuManager = Me.RibbonControl1
        Me.cmbGrupoIcms.Name = "cmbGrupoIcms"
        Me.cmbGrupoIcms.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbGrupoIcms.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbGrupoIcms.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGrupoIcms.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbGrupoIcms.Size = New System.Drawing.Size(948, 20)
        Me.cmbGrupoIcms.TabIndex = 5
        '
        'lcGrpBaseIcms
        '
        Me.lcGrpBaseIcms.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseIcms.GroupBordersVisible = False
        Me.lcGrpBaseIcms.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCmbGrupoIcms, Me.lciPnlIcms})
        Me.lcGrpBaseIcms.Name = "lcGrpBaseIcms"
        Me.lcGrpBaseIcms.Size = New System.Drawing.Size(972, 354)
        Me.lcGrpBaseIcms.TextVisible = False
        '
        'lciCmbGrupoIcms
        '
        Me.lciCmbGrupoIcms.Control = Me.cmbGrupoIcms
        Me.lciCmbGrupoIcms.Location = New System.Drawing.Point(0, 0)
        Me.lciCmbGrupoIcms.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciCmbGrupoIcms.MinSize = New System.Drawing.Size(58, 40)
        Me.lciCmbGrupoIcms.Name = "lciCmbGrupoIcms"
        Me.lciCmbGrupoIcms.Size = New System.Drawing.Size(952, 40)
        Me.lciCmbGrupoIcms.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbGrupoIcms.Text = "Grupo ICMS"
        Me.lciCmbGrupoIcms.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbGrupoIcms.TextSize = New System.Drawing.Size(57, 13)
        '
        'lciPnlIcms
        '
        Me.lciPnlIcms.Control = Me.pnlIcms
        Me.lciPnlIcms.Location = New System.Drawing.Point(0, 40)
        Me.lciPnlIcms.MaxSize = New System.Drawing.Size(0, 254)
        Me.lciPnlIcms.MinSize = New System.Drawing.Size(5, 254)
        Me.lciPnlIcms.Name = "lciPnlIcms"
        Me.lciPnlIcms.Size = New System.Drawing.Size(952, 294)
        Me.lciPnlIcms.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPnlIcms.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPnlIcms.TextVisible = False
        '
        'tabPgIpi
        '
        Me.tabPgIpi.Controls.Add(Me.lcBaseIpi)
        Me.tabPgIpi.Name = "tabPgIpi"
        Me.tabPgIpi.Size = New System.Drawing.Size(980, 314)
        Me.tabPgIpi.Text = "IPI"
        '
        'lcBaseIpi
        '
        Me.lcBaseIpi.AllowCustomization = False
        Me.lcBaseIpi.Controls.Add(Me.pnlIpi)
        Me.lcBaseIpi.Controls.Add(Me.cmbGrupoIpi)
        Me.lcBaseIpi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseIpi.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseIpi.Name = "lcBaseIpi"
        Me.lcBaseIpi.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseIpi.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseIpi.Root = Me.lcGrpBaseIpi
        Me.lcBaseIpi.Size = New System.Drawing.Size(980, 314)
        Me.lcBaseIpi.TabIndex = 0
        Me.lcBaseIpi.Text = "LayoutControl1"
        '
        'pnlIpi
        '
        Me.pnlIpi.Appearance.BackColor = System.Drawing.Color.White
        Me.pnlIpi.Appearance.Options.UseBackColor = True
        Me.pnlIpi.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIpi.Location = New System.Drawing.Point(12, 52)
        Me.pnlIpi.Name = "pnlIpi"
        Me.pnlIpi.Size = New System.Drawing.Size(956, 250)
        Me.pnlIpi.TabIndex = 5
        '
        'cmbGrupoIpi
        '
        Me.cmbGrupoIpi.EnterMoveNextControl = True
        Me.cmbGrupoIpi.Location = New System.Drawing.Point(12, 28)
        Me.cmbGrupoIpi.MenuManager = Me.RibbonControl1
        Me.cmbGrupoIpi.Name = "cmbGrupoIpi"
        Me.cmbGrupoIpi.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbGrupoIpi.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbGrupoIpi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGrupoIpi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbGrupoIpi.Size = New System.Drawing.Size(956, 20)
        Me.cmbGrupoIpi.TabIndex = 5
        '
        'lcGrpBaseIpi
        '
        Me.lcGrpBaseIpi.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseIpi.GroupBordersVisible = False
        Me.lcGrpBaseIpi.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGrupoIpi, Me.lciPnlIpi})
        Me.lcGrpBaseIpi.Name = "lcGrpBaseIpi"
        Me.lcGrpBaseIpi.Size = New System.Drawing.Size(980, 314)
        Me.lcGrpBaseIpi.TextVisible = False
        '
        'lciGrupoIpi
        '
        Me.lciGrupoIpi.Control = Me.cmbGrupoIpi
        Me.lciGrupoIpi.Location = New System.Drawing.Point(0, 0)
        Me.lciGrupoIpi.Name = "lciGrupoIpi"
        Me.lciGrupoIpi.Size = New System.Drawing.Size(960, 40)
        Me.lciGrupoIpi.Text = "Grupo IPI"
        Me.lciGrupoIpi.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrupoIpi.TextSize = New System.Drawing.Size(46, 13)
        '
        'lciPnlIpi
        '
        Me.lciPnlIpi.Control = Me.pnlIpi
        Me.lciPnlIpi.Location = New System.Drawing.Point(0, 40)
        Me.lciPnlIpi.Name = "lciPnlIpi"
        Me.lciPnlIpi.Size = New System.Drawing.Size(960, 254)
        Me.lciPnlIpi.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPnlIpi.TextVisible = False
        '
        'tabPgPis
        '
        Me.tabPgPis.Controls.Add(Me.lcBasePis)
        Me.tabPgPis.Name = "tabPgPis"
        Me.tabPgPis.Size = New System.Drawing.Size(980, 314)
        Me.tabPgPis.Text = "PIS"
        '
        'lcBasePis
        '
        Me.lcBasePis.AllowCustomization = False
        Me.lcBasePis.Controls.Add(Me.pnlPis)
        Me.lcBasePis.Controls.Add(Me.cmbGrupoPis)
        Me.lcBasePis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBasePis.Location = New System.Drawing.Point(0, 0)
        Me.lcBasePis.Name = "lcBasePis"
        Me.lcBasePis.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBasePis.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBasePis.Root = Me.lcGrpBasePis
        Me.lcBasePis.Size = New System.Drawing.Size(980, 314)
        Me.lcBasePis.TabIndex = 0
        Me.lcBasePis.Text = "LayoutControl1"
        '
        'pnlPis
        '
        Me.pnlPis.Appearance.BackColor = System.Drawing.Color.White
        Me.pnlPis.Appearance.Options.UseBackColor = True
        Me.pnlPis.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlPis.Location = New System.Drawing.Point(12, 52)
        Me.pnlPis.Name = "pnlPis"
        Me.pnlPis.Size = New System.Drawing.Size(956, 250)
        Me.pnlPis.TabIndex = 5
        '
        'cmbGrupoPis
        '
        Me.cmbGrupoPis.EnterMoveNextControl = True
        Me.cmbGrupoPis.Location = New System.Drawing.Point(12, 28)
        Me.cmbGrupoPis.MenuManager = Me.RibbonControl1
        Me.cmbGrupoPis.Name = "cmbGrupoPis"
        Me.cmbGrupoPis.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbGrupoPis.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbGrupoPis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGrupoPis.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbGrupoPis.Size = New System.Drawing.Size(956, 20)
        Me.cmbGrupoPis.TabIndex = 7
        '
        'lcGrpBasePis
        '
        Me.lcGrpBasePis.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBasePis.GroupBordersVisible = False
        Me.lcGrpBasePis.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGrupoPis, Me.lciPnlPis})
        Me.lcGrpBasePis.Name = "lcGrpBasePis"
        Me.lcGrpBasePis.Size = New System.Drawing.Size(980, 314)
        Me.lcGrpBasePis.TextVisible = False
        '
        'lciGrupoPis
        '
        Me.lciGrupoPis.Control = Me.cmbGrupoPis
        Me.lciGrupoPis.Location = New System.Drawing.Point(0, 0)
        Me.lciGrupoPis.Name = "lciGrupoPis"
        Me.lciGrupoPis.Size = New System.Drawing.Size(960, 40)
        Me.lciGrupoPis.Text = "Grupo PIS"
        Me.lciGrupoPis.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrupoPis.TextSize = New System.Drawing.Size(48, 13)
        '
        'lciPnlPis
        '
        Me.lciPnlPis.Control = Me.pnlPis
        Me.lciPnlPis.Location = New System.Drawing.Point(0, 40)
        Me.lciPnlPis.Name = "lciPnlPis"
        Me.lciPnlPis.Size = New System.Drawing.Size(960, 254)
        Me.lciPnlPis.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPnlPis.TextVisible = False
        '
        'tabPgCofins
        '
        Me.tabPgCofins.Controls.Add(Me.LayoutControl1)
        Me.tabPgCofins.Name = "tabPgCofins"
        Me.tabPgCofins.Size = New System.Drawing.Size(980, 314)
        Me.tabPgCofins.Text = "COFINS"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.pnlCofins)
        Me.LayoutControl1.Controls.Add(Me.cmbGrupoCofins)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(980, 314)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'pnlCofins
        '
        Me.pnlCofins.Appearance.BackColor = System.Drawing.Color.White
        Me.pnlCofins.Appearance.Options.UseBackColor = True
        Me.pnlCofins.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlCofins.Location = New System.Drawing.Point(12, 52)
        Me.pnlCofins.Name = "pnlCofins"
        Me.pnlCofins.Size = New System.Drawing.Size(956, 250)
        Me.pnlCofins.TabIndex = 5
        '
        'cmbGrupoCofins
        '
        Me.cmbGrupoCofins.EnterMoveNextControl = True
        Me.cmbGrupoCofins.Location = New System.Drawing.Point(12, 28)
        Me.cmbGrupoCofins.MenuManager = Me.RibbonControl1
        Me.cmbGrupoCofins.Name = "cmbGrupoCofins"
        Me.cmbGrupoCofins.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbGrupoCofins.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbGrupoCofins.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGrupoCofins.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbGrupoCofins.Size = New System.Drawing.Size(956, 20)
        Me.cmbGrupoCofins.StyleController = Me.LayoutControl1
        Me.cmbGrupoCofins.TabIndex = 8
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGrupoCofins, Me.lciPnlCofins})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(980, 314)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciGrupoCofins
        '
        Me.lciGrupoCofins.Control = Me.cmbGrupoCofins
        Me.lciGrupoCofins.Location = New System.Drawing.Point(0, 0)
        Me.lciGrupoCofins.Name = "lciGrupoCofins"
        Me.lciGrupoCofins.Size = New System.Drawing.Size(960, 40)
        Me.lciGrupoCofins.Text = "Grupo COFINS"
        Me.lciGrupoCofins.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrupoCofins.TextSize = New System.Drawing.Size(70, 13)
        '
        'lciPnlCofins
        '
        Me.lciPnlCofins.Control = Me.pnlCofins
        Me.lciPnlCofins.Location = New System.Drawing.Point(0, 40)
        Me.lciPnlCofins.Name = "lciPnlCofins"
        Me.lciPnlCofins.Size = New System.Drawing.Size(960, 254)
        Me.lciPnlCofins.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPnlCofins.TextVisible = False
        '
        'tabPgIss
        '
        Me.tabPgIss.Controls.Add(Me.lcBaseIss)
        Me.tabPgIss.Name = "tabPgIss"
        Me.tabPgIss.Size = New System.Drawing.Size(980, 314)
        Me.tabPgIss.Text = "ISS"
        '
        'lcBaseIss
        '
        Me.lcBaseIss.AllowCustomization = False
        Me.lcBaseIss.Controls.Add(Me.pnlIss)
        Me.lcBaseIss.Controls.Add(Me.cmbGrupoIss)
        Me.lcBaseIss.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseIss.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseIss.Name = "lcBaseIss"
        Me.lcBaseIss.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseIss.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseIss.Root = Me.lcGrpBaseIss
        Me.lcBaseIss.Size = New System.Drawing.Size(980, 314)
        Me.lcBaseIss.TabIndex = 0
        Me.lcBaseIss.Text = "LayoutControl2"
        '
        'pnlIss
        '
        Me.pnlIss.Appearance.BackColor = System.Drawing.Color.White
        Me.pnlIss.Appearance.Options.UseBackColor = True
        Me.pnlIss.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIss.Location = New System.Drawing.Point(12, 52)
        Me.pnlIss.Name = "pnlIss"
        Me.pnlIss.Size = New System.Drawing.Size(956, 250)
        Me.pnlIss.TabIndex = 5
        '
        'cmbGrupoIss
        '
        Me.cmbGrupoIss.EnterMoveNextControl = True
        Me.cmbGrupoIss.Location = New System.Drawing.Point(12, 28)
        Me.cmbGrupoIss.MenuManager = Me.RibbonControl1
        Me.cmbGrupoIss.Name = "cmbGrupoIss"
        Me.cmbGrupoIss.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbGrupoIss.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbGrupoIss.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGrupoIss.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbGrupoIss.Size = New System.Drawing.Size(956, 20)
        Me.cmbGrupoIss.TabIndex = 9
        '
        'lcGrpBaseIss
        '
        Me.lcGrpBaseIss.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseIss.GroupBordersVisible = False
        Me.lcGrpBaseIss.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGrupoIss, Me.lciPnlIss})
        Me.lcGrpBaseIss.Name = "lcGrpBaseIss"
        Me.lcGrpBaseIss.Size = New System.Drawing.Size(980, 314)
        Me.lcGrpBaseIss.TextVisible = False
        '
        'lciGrupoIss
        '
        Me.lciGrupoIss.Control = Me.cmbGrupoIss
        Me.lciGrupoIss.Location = New System.Drawing.Point(0, 0)
        Me.lciGrupoIss.Name = "lciGrupoIss"
        Me.lciGrupoIss.Size = New System.Drawing.Size(960, 40)
        Me.lciGrupoIss.Text = "Grupo ISS"
        Me.lciGrupoIss.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrupoIss.TextSize = New System.Drawing.Size(48, 13)
        '
        'lciPnlIss
        '
        Me.lciPnlIss.Control = Me.pnlIss
        Me.lciPnlIss.Location = New System.Drawing.Point(0, 40)
        Me.lciPnlIss.Name = "lciPnlIss"
        Me.lciPnlIss.Size = New System.Drawing.Size(960, 254)
        Me.lciPnlIss.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPnlIss.TextVisible = False
        '
        'tbPgIcmsInterestadual
        '
        Me.tbPgIcmsInterestadual.Controls.Add(Me.LayoutControl2)
        Me.tbPgIcmsInterestadual.Name = "tbPgIcmsInterestadual"
        Me.tbPgIcmsInterestadual.Size = New System.Drawing.Size(980, 314)
        Me.tbPgIcmsInterestadual.Text = "ICMS - Operação Interestadual"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.PanelControl1)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.Root = Me.LayoutControlGroup2
        Me.LayoutControl2.Size = New System.Drawing.Size(980, 314)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LayoutControl3)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 12)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(956, 290)
        Me.PanelControl1.TabIndex = 5
        '
        'LayoutControl3
        '
        Me.LayoutControl3.Controls.Add(Me.txtFCPInterestadual)
        Me.LayoutControl3.Controls.Add(Me.cmbAliquotaProvisorio)
        Me.LayoutControl3.Controls.Add(Me.cmbAliquotaEnvolvidas)
        Me.LayoutControl3.Controls.Add(Me.txtAliquotaDestino)
        Me.LayoutControl3.Controls.Add(Me.chkIcmsInterestadual)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.Root = Me.LayoutControlGroup3
        Me.LayoutControl3.Size = New System.Drawing.Size(956, 290)
        Me.LayoutControl3.TabIndex = 0
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'txtFCPInterestadual
        '
        Me.txtFCPInterestadual.EnterMoveNextControl = True
        Me.txtFCPInterestadual.Location = New System.Drawing.Point(418, 35)
        Me.txtFCPInterestadual.MenuManager = Me.RibbonControl1
        Me.txtFCPInterestadual.Name = "txtFCPInterestadual"
        Me.txtFCPInterestadual.Properties.Appearance.Options.UseTextOptions = True
        Me.txtFCPInterestadual.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtFCPInterestadual.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFCPInterestadual.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtFCPInterestadual.Size = New System.Drawing.Size(526, 20)
        Me.txtFCPInterestadual.StyleController = Me.LayoutControl3
        Me.txtFCPInterestadual.TabIndex = 11
        '
        'cmbAliquotaProvisorio
        '
        Me.cmbAliquotaProvisorio.EnterMoveNextControl = True
        Me.cmbAliquotaProvisorio.Location = New System.Drawing.Point(418, 107)
        Me.cmbAliquotaProvisorio.MenuManager = Me.RibbonControl1
        Me.cmbAliquotaProvisorio.Name = "cmbAliquotaProvisorio"
        Me.cmbAliquotaProvisorio.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbAliquotaProvisorio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbAliquotaProvisorio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbAliquotaProvisorio.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbAliquotaProvisorio.Size = New System.Drawing.Size(526, 20)
        Me.cmbAliquotaProvisorio.StyleController = Me.LayoutControl3
        Me.cmbAliquotaProvisorio.TabIndex = 14
        '
        'cmbAliquotaEnvolvidas
        '
        Me.cmbAliquotaEnvolvidas.EnterMoveNextControl = True
        Me.cmbAliquotaEnvolvidas.Location = New System.Drawing.Point(418, 83)
        Me.cmbAliquotaEnvolvidas.MenuManager = Me.RibbonControl1
        Me.cmbAliquotaEnvolvidas.Name = "cmbAliquotaEnvolvidas"
        Me.cmbAliquotaEnvolvidas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbAliquotaEnvolvidas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbAliquotaEnvolvidas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbAliquotaEnvolvidas.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbAliquotaEnvolvidas.Size = New System.Drawing.Size(526, 20)
        Me.cmbAliquotaEnvolvidas.StyleController = Me.LayoutControl3
        Me.cmbAliquotaEnvolvidas.TabIndex = 13
        '
        'txtAliquotaDestino
        '
        Me.txtAliquotaDestino.EnterMoveNextControl = True
        Me.txtAliquotaDestino.Location = New System.Drawing.Point(418, 59)
        Me.txtAliquotaDestino.MenuManager = Me.RibbonControl1
        Me.txtAliquotaDestino.Name = "txtAliquotaDestino"
        Me.txtAliquotaDestino.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAliquotaDestino.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAliquotaDestino.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAliquotaDestino.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAliquotaDestino.Size = New System.Drawing.Size(526, 20)
        Me.txtAliquotaDestino.StyleController = Me.LayoutControl3
        Me.txtAliquotaDestino.TabIndex = 12
        '
        'chkIcmsInterestadual
        '
        Me.chkIcmsInterestadual.EnterMoveNextControl = True
        Me.chkIcmsInterestadual.Location = New System.Drawing.Point(12, 12)
        Me.chkIcmsInterestadual.MenuManager = Me.RibbonControl1
        Me.chkIcmsInterestadual.Name = "chkIcmsInterestadual"
        Me.chkIcmsInterestadual.Properties.Caption = "ICMS em operação Interestadual"
        Me.chkIcmsInterestadual.Size = New System.Drawing.Size(932, 19)
        Me.chkIcmsInterestadual.StyleController = Me.LayoutControl3
        Me.chkIcmsInterestadual.TabIndex = 10
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciChkHabilitaInterestadual, Me.EmptySpaceItem2, Me.lciInterestadualUfDestino, Me.lciInterestadualAliquotaEnvolvida, Me.lciInterestadualAliquotaProvisoria, Me.lciInterestadualFCP})
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(956, 290)
        Me.LayoutControlGroup3.TextVisible = False
        '
        'lciChkHabilitaInterestadual
        '
        Me.lciChkHabilitaInterestadual.Control = Me.chkIcmsInterestadual
        Me.lciChkHabilitaInterestadual.Location = New System.Drawing.Point(0, 0)
        Me.lciChkHabilitaInterestadual.Name = "lciChkHabilitaInterestadual"
        Me.lciChkHabilitaInterestadual.Size = New System.Drawing.Size(936, 23)
        Me.lciChkHabilitaInterestadual.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkHabilitaInterestadual.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 119)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(936, 151)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciInterestadualUfDestino
        '
        Me.lciInterestadualUfDestino.Control = Me.txtAliquotaDestino
        Me.lciInterestadualUfDestino.Location = New System.Drawing.Point(0, 47)
        Me.lciInterestadualUfDestino.Name = "lciInterestadualUfDestino"
        Me.lciInterestadualUfDestino.Size = New System.Drawing.Size(936, 24)
        Me.lciInterestadualUfDestino.Text = "Alíquota interna da UF de destino"
        Me.lciInterestadualUfDestino.TextSize = New System.Drawing.Size(403, 13)
        '
        'lciInterestadualAliquotaEnvolvida
        '
        Me.lciInterestadualAliquotaEnvolvida.Control = Me.cmbAliquotaEnvolvidas
        Me.lciInterestadualAliquotaEnvolvida.Location = New System.Drawing.Point(0, 71)
        Me.lciInterestadualAliquotaEnvolvida.Name = "lciInterestadualAliquotaEnvolvida"
        Me.lciInterestadualAliquotaEnvolvida.Size = New System.Drawing.Size(936, 24)
        Me.lciInterestadualAliquotaEnvolvida.Text = "Alíquota interestadual das UF envolvidas"
        Me.lciInterestadualAliquotaEnvolvida.TextSize = New System.Drawing.Size(403, 13)
        '
        'lciInterestadualAliquotaProvisoria
        '
        Me.lciInterestadualAliquotaProvisoria.Control = Me.cmbAliquotaProvisorio
        Me.lciInterestadualAliquotaProvisoria.Location = New System.Drawing.Point(0, 95)
        Me.lciInterestadualAliquotaProvisoria.Name = "lciInterestadualAliquotaProvisoria"
        Me.lciInterestadualAliquotaProvisoria.Size = New System.Drawing.Size(936, 24)
        Me.lciInterestadualAliquotaProvisoria.Text = "Percentual provisório de partilha do ICMS interestadual"
        Me.lciInterestadualAliquotaProvisoria.TextSize = New System.Drawing.Size(403, 13)
        '
        'lciInterestadualFCP
        '
        Me.lciInterestadualFCP.Control = Me.txtFCPInterestadual
        Me.lciInterestadualFCP.Location = New System.Drawing.Point(0, 23)
        Me.lciInterestadualFCP.Name = "lciInterestadualFCP"
        Me.lciInterestadualFCP.Size = New System.Drawing.Size(936, 24)
        Me.lciInterestadualFCP.Text = "Percentual do ICMS relativo ao fundo de combate à pobreza (FCP) na UF de destino"
        Me.lciInterestadualFCP.TextSize = New System.Drawing.Size(403, 13)
        Me.lciInterestadualFCP.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(980, 314)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.PanelControl1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(960, 294)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'cmbEstadoDestino
        '
        Me.cmbEstadoDestino.EnterMoveNextControl = True
        Me.cmbEstadoDestino.Location = New System.Drawing.Point(833, 31)
        Me.cmbEstadoDestino.MenuManager = Me.RibbonControl1
        Me.cmbEstadoDestino.Name = "cmbEstadoDestino"
        Me.cmbEstadoDestino.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbEstadoDestino.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbEstadoDestino.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbEstadoDestino.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbEstadoDestino.Size = New System.Drawing.Size(160, 20)
        Me.cmbEstadoDestino.TabIndex = 3
        '
        'cmbEstadoOrigem
        '
        Me.cmbEstadoOrigem.EnterMoveNextControl = True
        Me.cmbEstadoOrigem.Location = New System.Drawing.Point(673, 31)
        Me.cmbEstadoOrigem.MenuManager = Me.RibbonControl1
        Me.cmbEstadoOrigem.Name = "cmbEstadoOrigem"
        Me.cmbEstadoOrigem.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbEstadoOrigem.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbEstadoOrigem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbEstadoOrigem.Properties.ReadOnly = True
        Me.cmbEstadoOrigem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbEstadoOrigem.Size = New System.Drawing.Size(156, 20)
        Me.cmbEstadoOrigem.TabIndex = 2
        '
        'cmbCategoria
        '
        Me.cmbCategoria.Location = New System.Drawing.Point(169, 31)
        Me.cmbCategoria.MenuManager = Me.RibbonControl1
        Me.cmbCategoria.Name = "cmbCategoria"
        Me.cmbCategoria.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbCategoria.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCategoria.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cmbCategoria.Size = New System.Drawing.Size(500, 20)
        Me.cmbCategoria.TabIndex = 1
        '
        'lcGrpBase
        '
        Me.lcGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBase.GroupBordersVisible = False
        Me.lcGrpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.lcGrpBase.Name = "Root"
        Me.lcGrpBase.Size = New System.Drawing.Size(1008, 625)
        Me.lcGrpBase.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup4
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(988, 605)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4})
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciRdoGrpNfeSat, Me.lciDescricaoGrupo, Me.lciEstadoOrigem, Me.lciEstadoDestino, Me.lciTabImpostos, Me.lciGrdGrupoFiscal})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(982, 599)
        '
        'lciRdoGrpNfeSat
        '
        Me.lciRdoGrpNfeSat.Control = Me.rdoGrpNfeSat
        Me.lciRdoGrpNfeSat.Location = New System.Drawing.Point(0, 0)
        Me.lciRdoGrpNfeSat.MaxSize = New System.Drawing.Size(154, 44)
        Me.lciRdoGrpNfeSat.MinSize = New System.Drawing.Size(154, 44)
        Me.lciRdoGrpNfeSat.Name = "lciRdoGrpNfeSat"
        Me.lciRdoGrpNfeSat.Size = New System.Drawing.Size(154, 44)
        Me.lciRdoGrpNfeSat.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciRdoGrpNfeSat.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciRdoGrpNfeSat.TextSize = New System.Drawing.Size(0, 0)
        Me.lciRdoGrpNfeSat.TextVisible = False
        Me.lciRdoGrpNfeSat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciDescricaoGrupo
        '
        Me.lciDescricaoGrupo.Control = Me.cmbCategoria
        Me.lciDescricaoGrupo.Location = New System.Drawing.Point(154, 0)
        Me.lciDescricaoGrupo.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciDescricaoGrupo.MinSize = New System.Drawing.Size(504, 40)
        Me.lciDescricaoGrupo.Name = "lciDescricaoGrupo"
        Me.lciDescricaoGrupo.Size = New System.Drawing.Size(504, 44)
        Me.lciDescricaoGrupo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDescricaoGrupo.Text = "Descrição"
        Me.lciDescricaoGrupo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDescricaoGrupo.TextSize = New System.Drawing.Size(46, 13)
        '
        'lciEstadoOrigem
        '
        Me.lciEstadoOrigem.Control = Me.cmbEstadoOrigem
        Me.lciEstadoOrigem.Location = New System.Drawing.Point(658, 0)
        Me.lciEstadoOrigem.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciEstadoOrigem.MinSize = New System.Drawing.Size(54, 40)
        Me.lciEstadoOrigem.Name = "lciEstadoOrigem"
        Me.lciEstadoOrigem.Size = New System.Drawing.Size(160, 44)
        Me.lciEstadoOrigem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEstadoOrigem.Text = "Origem"
        Me.lciEstadoOrigem.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciEstadoOrigem.TextSize = New System.Drawing.Size(46, 13)
        '
        'lciEstadoDestino
        '
        Me.lciEstadoDestino.Control = Me.cmbEstadoDestino
        Me.lciEstadoDestino.Location = New System.Drawing.Point(818, 0)
        Me.lciEstadoDestino.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciEstadoDestino.MinSize = New System.Drawing.Size(54, 40)
        Me.lciEstadoDestino.Name = "lciEstadoDestino"
        Me.lciEstadoDestino.Size = New System.Drawing.Size(164, 44)
        Me.lciEstadoDestino.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEstadoDestino.Text = "Destino"
        Me.lciEstadoDestino.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciEstadoDestino.TextSize = New System.Drawing.Size(46, 13)
        '
        'lciTabImpostos
        '
        Me.lciTabImpostos.Control = Me.tabImpostos
        Me.lciTabImpostos.Location = New System.Drawing.Point(0, 44)
        Me.lciTabImpostos.MinSize = New System.Drawing.Size(104, 24)
        Me.lciTabImpostos.Name = "lciTabImpostos"
        Me.lciTabImpostos.Size = New System.Drawing.Size(982, 386)
        Me.lciTabImpostos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTabImpostos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTabImpostos.TextVisible = False
        '
        'lciGrdGrupoFiscal
        '
        Me.lciGrdGrupoFiscal.Control = Me.grdControlGrupoFiscal
        Me.lciGrdGrupoFiscal.Location = New System.Drawing.Point(0, 430)
        Me.lciGrdGrupoFiscal.Name = "lciGrdGrupoFiscal"
        Me.lciGrdGrupoFiscal.Size = New System.Drawing.Size(982, 169)
        Me.lciGrdGrupoFiscal.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrdGrupoFiscal.TextVisible = False
        '
        'frm_cadastro_grupo_fiscal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_cadastro_grupo_fiscal"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Grupo Fiscal"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlGrupoFiscal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewGrupoFiscal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoGrpNfeSat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabImpostos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabImpostos.ResumeLayout(False)
        Me.tabPgICMS.ResumeLayout(False)
        CType(Me.lcBaseIcms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseIcms.ResumeLayout(False)
        CType(Me.pnlIcms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGrupoIcms.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBaseIcms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbGrupoIcms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPnlIcms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPgIpi.ResumeLayout(False)
        CType(Me.lcBaseIpi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseIpi.ResumeLayout(False)
        CType(Me.pnlIpi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGrupoIpi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBaseIpi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrupoIpi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPnlIpi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPgPis.ResumeLayout(False)
        CType(Me.lcBasePis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBasePis.ResumeLayout(False)
        CType(Me.pnlPis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGrupoPis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBasePis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrupoPis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPnlPis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPgCofins.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.pnlCofins, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGrupoCofins.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrupoCofins, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPnlCofins, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPgIss.ResumeLayout(False)
        CType(Me.lcBaseIss, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseIss.ResumeLayout(False)
        CType(Me.pnlIss, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGrupoIss.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBaseIss, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrupoIss, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPnlIss, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPgIcmsInterestadual.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.txtFCPInterestadual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAliquotaProvisorio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAliquotaEnvolvidas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAliquotaDestino.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIcmsInterestadual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkHabilitaInterestadual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciInterestadualUfDestino, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciInterestadualAliquotaEnvolvida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciInterestadualAliquotaProvisoria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciInterestadualFCP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEstadoDestino.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEstadoOrigem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRdoGrpNfeSat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDescricaoGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEstadoOrigem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEstadoDestino, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTabImpostos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdGrupoFiscal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
