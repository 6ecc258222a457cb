Partial Class frm_cadastro_grupo_subgrupo_ecommerce
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_grupo_subgrupo_ecommerce))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rbnNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBase = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.lkpSubgrupo = New DevExpress.XtraEditors.LookUpEdit()
        Me.grpSabado = New DevExpress.XtraEditors.GroupControl()
        Me.lcBaseSabado = New DevExpress.XtraLayout.LayoutControl()
        Me.tseFinalSabado = New DevExpress.XtraEditors.TimeSpanEdit()
        Me.tseInicioSabado = New DevExpress.XtraEditors.TimeSpanEdit()
        Me.chkAtivarSabado = New DevExpress.XtraEditors.CheckEdit()
        Me.lcGrpBaseSabado = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciAtivarSabado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciInicioSabado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFinalSabado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpSexta = New DevExpress.XtraEditors.GroupControl()
        Me.lcBaseSexta = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.tseFinalSexta = New DevExpress.XtraEditors.TimeSpanEdit()
        Me.tseIniciosexta = New DevExpress.XtraEditors.TimeSpanEdit()
        Me.chkAtivarSexta = New DevExpress.XtraEditors.CheckEdit()
        Me.lcGrpBaseSexta = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciAtivarSexta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciInicioSexta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFinalSexta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpQuinta = New DevExpress.XtraEditors.GroupControl()
        Me.lcBaseQuinta = New DevExpress.XtraLayout.LayoutControl()
        Me.tseFinalQuinta = New DevExpress.XtraEditors.TimeSpanEdit()
        Me.tseInicioQuinta = New DevExpress.XtraEditors.TimeSpanEdit()
        Me.chkAtivarQuinta = New DevExpress.XtraEditors.CheckEdit()
        Me.lcGrpBaseQuinta = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciAtivarQuinta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciInicioQuinta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFinalQuinta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpQuarta = New DevExpress.XtraEditors.GroupControl()
        Me.lcBaseQuarta = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.tseFinalQuarta = New DevExpress.XtraEditors.TimeSpanEdit()
        Me.tseInicioQuarta = New DevExpress.XtraEditors.TimeSpanEdit()
        Me.chkAtivarQuarta = New DevExpress.XtraEditors.CheckEdit()
        Me.lcGrpBaseQuarta = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciAtivarQuarta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciInicioQuarta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFinalQuarta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpTerca = New DevExpress.XtraEditors.GroupControl()
        Me.lcBaseGrpTerca = New DevExpress.XtraLayout.LayoutControl()
        Me.tseFinalTerca = New DevExpress.XtraEditors.TimeSpanEdit()
        Me.tseInicioTerca = New DevExpress.XtraEditors.TimeSpanEdit()
        Me.chkAtivarTerca = New DevExpress.XtraEditors.CheckEdit()
        Me.lcGrpBaseTerca = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciAtivarTerca = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciInicioTerca = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFinalTerca = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpSegunda = New DevExpress.XtraEditors.GroupControl()
        Me.lcBaseGrpSegunda = New DevExpress.XtraLayout.LayoutControl()
        Me.tseFinalSegunda = New DevExpress.XtraEditors.TimeSpanEdit()
        Me.tseInicioSegunda = New DevExpress.XtraEditors.TimeSpanEdit()
        Me.chkAtivarSegunda = New DevExpress.XtraEditors.CheckEdit()
        Me.lcGrpBaseSegunda = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciAtivarSegunda = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciInicioSegunda = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFinalSegunda = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpDomingo = New DevExpress.XtraEditors.GroupControl()
        Me.lcBaseGrpDomingo = New DevExpress.XtraLayout.LayoutControl()
        Me.tseFinalDomingo = New DevExpress.XtraEditors.TimeSpanEdit()
        Me.tseInicioDomingo = New DevExpress.XtraEditors.TimeSpanEdit()
        Me.chkAtivarDomingo = New DevExpress.XtraEditors.CheckEdit()
        Me.lcGrpBaseDomingo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciAtivarDomingo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciInicioDomingo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFinalDomingo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cmbCategoria = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbGrupo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.grdControlCategoriaEcommerce = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCategoriaEcommerce = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lcGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCmbGrupo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLkpSubgrupo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbCategoria = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrpDomingo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrpSegunda = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrpTerca = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrpQuarta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrpQuinta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrpSexta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrpSabado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdCategoriaEcommerce = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.lkpSubgrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSabado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSabado.SuspendLayout()
        CType(Me.lcBaseSabado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseSabado.SuspendLayout()
        CType(Me.tseFinalSabado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tseInicioSabado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAtivarSabado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseSabado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAtivarSabado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciInicioSabado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFinalSabado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSexta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSexta.SuspendLayout()
        CType(Me.lcBaseSexta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseSexta.SuspendLayout()
        CType(Me.tseFinalSexta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tseIniciosexta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAtivarSexta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseSexta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAtivarSexta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciInicioSexta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFinalSexta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpQuinta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpQuinta.SuspendLayout()
        CType(Me.lcBaseQuinta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseQuinta.SuspendLayout()
        CType(Me.tseFinalQuinta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tseInicioQuinta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAtivarQuinta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseQuinta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAtivarQuinta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciInicioQuinta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFinalQuinta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpQuarta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpQuarta.SuspendLayout()
        CType(Me.lcBaseQuarta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseQuarta.SuspendLayout()
        CType(Me.tseFinalQuarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tseInicioQuarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAtivarQuarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseQuarta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAtivarQuarta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciInicioQuarta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFinalQuarta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpTerca, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTerca.SuspendLayout()
        CType(Me.lcBaseGrpTerca, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseGrpTerca.SuspendLayout()
        CType(Me.tseFinalTerca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tseInicioTerca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAtivarTerca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseTerca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAtivarTerca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciInicioTerca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFinalTerca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSegunda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSegunda.SuspendLayout()
        CType(Me.lcBaseGrpSegunda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseGrpSegunda.SuspendLayout()
        CType(Me.tseFinalSegunda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tseInicioSegunda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAtivarSegunda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseSegunda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAtivarSegunda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciInicioSegunda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFinalSegunda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDomingo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDomingo.SuspendLayout()
        CType(Me.lcBaseGrpDomingo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseGrpDomingo.SuspendLayout()
        CType(Me.tseFinalDomingo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tseInicioDomingo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAtivarDomingo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseDomingo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAtivarDomingo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciInicioDomingo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFinalDomingo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlCategoriaEcommerce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCategoriaEcommerce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLkpSubgrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbCategoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrpDomingo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrpSegunda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrpTerca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrpQuarta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrpQuinta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrpSexta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrpSabado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdCategoriaEcommerce, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnGravar, Me.btnVoltar, Me.lblEmpresa})
        resources.ApplyResources(Me.RibbonControl1, "RibbonControl1")
        Me.RibbonControl1.MaxItemId = 5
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
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnNovo
        '
        resources.ApplyResources(Me.btnNovo, "btnNovo")
        Me.btnNovo.Id = 1
        Me.btnNovo.ImageOptions.Image = CType(resources.GetObject("btnNovo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNovo.ImageOptions.LargeImage = CType(resources.GetObject("btnNovo.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'btnGravar
        '
        resources.ApplyResources(Me.btnGravar, "btnGravar")
        Me.btnGravar.Id = 2
        Me.btnGravar.ImageOptions.Image = CType(resources.GetObject("btnGravar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGravar.ImageOptions.LargeImage = CType(resources.GetObject("btnGravar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnGravar.Name = "btnGravar"
        '
        'btnVoltar
        '
        resources.ApplyResources(Me.btnVoltar, "btnVoltar")
        Me.btnVoltar.Id = 3
        Me.btnVoltar.ImageOptions.Image = CType(resources.GetObject("btnVoltar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnVoltar.ImageOptions.LargeImage = CType(resources.GetObject("btnVoltar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Id = 4
        Me.lblEmpresa.ImageOptions.Image = CType(resources.GetObject("lblEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.lblEmpresa.ImageOptions.LargeImage = CType(resources.GetObject("lblEmpresa.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rbnNovo, Me.rbnGravar, Me.rbnVoltar})
        Me.RibbonPage1.Name = "RibbonPage1"
        resources.ApplyResources(Me.RibbonPage1, "RibbonPage1")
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
        'rbnVoltar
        '
        Me.rbnVoltar.AllowTextClipping = False
        Me.rbnVoltar.ItemLinks.Add(Me.btnVoltar)
        Me.rbnVoltar.Name = "rbnVoltar"
        Me.rbnVoltar.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        resources.ApplyResources(Me.RibbonStatusBar1, "RibbonStatusBar1")
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.lkpSubgrupo)
        Me.lcBase.Controls.Add(Me.grpSabado)
        Me.lcBase.Controls.Add(Me.grpSexta)
        Me.lcBase.Controls.Add(Me.grpQuinta)
        Me.lcBase.Controls.Add(Me.grpQuarta)
        Me.lcBase.Controls.Add(Me.grpTerca)
        Me.lcBase.Controls.Add(Me.grpSegunda)
        Me.lcBase.Controls.Add(Me.grpDomingo)
        Me.lcBase.Controls.Add(Me.cmbCategoria)
        Me.lcBase.Controls.Add(Me.cmbGrupo)
        Me.lcBase.Controls.Add(Me.grdControlCategoriaEcommerce)
        resources.ApplyResources(Me.lcBase, "lcBase")
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(339, 200, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrpBase
        '
        'lkpSubgrupo
        '
        Me.lkpSubgrupo.EnterMoveNextControl = True
        resources.ApplyResources(Me.lkpSubgrupo, "lkpSubgrupo")
        Me.lkpSubgrupo.MenuManager = Me.RibbonControl1
        Me.lkpSubgrupo.Name = "lkpSubgrupo"
        Me.lkpSubgrupo.Properties.AppearanceFocused.BackColor = CType(resources.GetObject("lkpSubgrupo.Properties.AppearanceFocused.BackColor"), System.Drawing.Color)
        Me.lkpSubgrupo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.lkpSubgrupo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("lkpSubgrupo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.lkpSubgrupo.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("lkpSubgrupo.Properties.Columns"), resources.GetString("lkpSubgrupo.Properties.Columns1")), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("lkpSubgrupo.Properties.Columns2"), resources.GetString("lkpSubgrupo.Properties.Columns3"))})
        Me.lkpSubgrupo.Properties.NullText = resources.GetString("lkpSubgrupo.Properties.NullText")
        Me.lkpSubgrupo.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        '
        'grpSabado
        '
        Me.grpSabado.Appearance.BackColor = CType(resources.GetObject("grpSabado.Appearance.BackColor"), System.Drawing.Color)
        Me.grpSabado.Appearance.Options.UseBackColor = True
        Me.grpSabado.Controls.Add(Me.lcBaseSabado)
        Me.grpSabado.GroupStyle = DevExpress.Utils.GroupStyle.Card
        resources.ApplyResources(Me.grpSabado, "grpSabado")
        Me.grpSabado.Name = "grpSabado"
        '
        'lcBaseSabado
        '
        Me.lcBaseSabado.AllowCustomization = False
        Me.lcBaseSabado.Controls.Add(Me.tseFinalSabado)
        Me.lcBaseSabado.Controls.Add(Me.tseInicioSabado)
        Me.lcBaseSabado.Controls.Add(Me.chkAtivarSabado)
        resources.ApplyResources(Me.lcBaseSabado, "lcBaseSabado")
        Me.lcBaseSabado.Name = "lcBaseSabado"
        Me.lcBaseSabado.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseSabado.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseSabado.Root = Me.lcGrpBaseSabado
        '
        'tseFinalSabado
        '
        resources.ApplyResources(Me.tseFinalSabado, "tseFinalSabado")
        Me.tseFinalSabado.MenuManager = Me.RibbonControl1
        Me.tseFinalSabado.Name = "tseFinalSabado"
        Me.tseFinalSabado.Properties.AllowEditDays = False
        Me.tseFinalSabado.Properties.AllowEditSeconds = False
        Me.tseFinalSabado.Properties.AppearanceFocused.BackColor = CType(resources.GetObject("tseFinalSabado.Properties.AppearanceFocused.BackColor"), System.Drawing.Color)
        Me.tseFinalSabado.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.tseFinalSabado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("tseFinalSabado.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.tseFinalSabado.Properties.Mask.EditMask = resources.GetString("tseFinalSabado.Properties.Mask.EditMask")
        Me.tseFinalSabado.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("tseFinalSabado.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        '
        'tseInicioSabado
        '
        resources.ApplyResources(Me.tseInicioSabado, "tseInicioSabado")
        Me.tseInicioSabado.EnterMoveNextControl = True
        Me.tseInicioSabado.MenuManager = Me.RibbonControl1
        Me.tseInicioSabado.Name = "tseInicioSabado"
        Me.tseInicioSabado.Properties.AllowEditDays = False
        Me.tseInicioSabado.Properties.AllowEditSeconds = False
        Me.tseInicioSabado.Properties.AppearanceFocused.BackColor = CType(resources.GetObject("tseInicioSabado.Properties.AppearanceFocused.BackColor"), System.Drawing.Color)
        Me.tseInicioSabado.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.tseInicioSabado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("tseInicioSabado.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.tseInicioSabado.Properties.Mask.EditMask = resources.GetString("tseInicioSabado.Properties.Mask.EditMask")
        Me.tseInicioSabado.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("tseInicioSabado.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        '
        'chkAtivarSabado
        '
        Me.chkAtivarSabado.EnterMoveNextControl = True
        resources.ApplyResources(Me.chkAtivarSabado, "chkAtivarSabado")
        Me.chkAtivarSabado.MenuManager = Me.RibbonControl1
        Me.chkAtivarSabado.Name = "chkAtivarSabado"
        Me.chkAtivarSabado.Properties.Caption = resources.GetString("chkAtivarSabado.Properties.Caption")
        '
        'lcGrpBaseSabado
        '
        Me.lcGrpBaseSabado.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseSabado.GroupBordersVisible = False
        Me.lcGrpBaseSabado.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciAtivarSabado, Me.lciInicioSabado, Me.lciFinalSabado})
        Me.lcGrpBaseSabado.Name = "lcGrpBaseSabado"
        Me.lcGrpBaseSabado.Size = New System.Drawing.Size(134, 132)
        Me.lcGrpBaseSabado.TextVisible = False
        '
        'lciAtivarSabado
        '
        Me.lciAtivarSabado.Control = Me.chkAtivarSabado
        Me.lciAtivarSabado.Location = New System.Drawing.Point(0, 0)
        Me.lciAtivarSabado.Name = "lciAtivarSabado"
        Me.lciAtivarSabado.Size = New System.Drawing.Size(114, 23)
        resources.ApplyResources(Me.lciAtivarSabado, "lciAtivarSabado")
        Me.lciAtivarSabado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciAtivarSabado.TextVisible = False
        '
        'lciInicioSabado
        '
        Me.lciInicioSabado.Control = Me.tseInicioSabado
        Me.lciInicioSabado.Location = New System.Drawing.Point(0, 23)
        Me.lciInicioSabado.Name = "lciInicioSabado"
        Me.lciInicioSabado.Size = New System.Drawing.Size(114, 40)
        resources.ApplyResources(Me.lciInicioSabado, "lciInicioSabado")
        Me.lciInicioSabado.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciInicioSabado.TextSize = New System.Drawing.Size(53, 13)
        '
        'lciFinalSabado
        '
        Me.lciFinalSabado.Control = Me.tseFinalSabado
        Me.lciFinalSabado.Location = New System.Drawing.Point(0, 63)
        Me.lciFinalSabado.Name = "lciFinalSabado"
        Me.lciFinalSabado.Size = New System.Drawing.Size(114, 49)
        resources.ApplyResources(Me.lciFinalSabado, "lciFinalSabado")
        Me.lciFinalSabado.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFinalSabado.TextSize = New System.Drawing.Size(53, 13)
        '
        'grpSexta
        '
        Me.grpSexta.Appearance.BackColor = CType(resources.GetObject("grpSexta.Appearance.BackColor"), System.Drawing.Color)
        Me.grpSexta.Appearance.Options.UseBackColor = True
        Me.grpSexta.Controls.Add(Me.lcBaseSexta)
        Me.grpSexta.GroupStyle = DevExpress.Utils.GroupStyle.Card
        resources.ApplyResources(Me.grpSexta, "grpSexta")
        Me.grpSexta.Name = "grpSexta"
        '
        'lcBaseSexta
        '
        Me.lcBaseSexta.AllowCustomization = False
        Me.lcBaseSexta.Controls.Add(Me.tseFinalSexta)
        Me.lcBaseSexta.Controls.Add(Me.tseIniciosexta)
        Me.lcBaseSexta.Controls.Add(Me.chkAtivarSexta)
        resources.ApplyResources(Me.lcBaseSexta, "lcBaseSexta")
        Me.lcBaseSexta.Name = "lcBaseSexta"
        Me.lcBaseSexta.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseSexta.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseSexta.Root = Me.lcGrpBaseSexta
        '
        'tseFinalSexta
        '
        resources.ApplyResources(Me.tseFinalSexta, "tseFinalSexta")
        Me.tseFinalSexta.EnterMoveNextControl = True
        Me.tseFinalSexta.MenuManager = Me.RibbonControl1
        Me.tseFinalSexta.Name = "tseFinalSexta"
        Me.tseFinalSexta.Properties.AllowEditDays = False
        Me.tseFinalSexta.Properties.AllowEditSeconds = False
        Me.tseFinalSexta.Properties.AppearanceFocused.BackColor = CType(resources.GetObject("tseFinalSexta.Properties.AppearanceFocused.BackColor"), System.Drawing.Color)
        Me.tseFinalSexta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.tseFinalSexta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("tseFinalSexta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.tseFinalSexta.Properties.Mask.EditMask = resources.GetString("tseFinalSexta.Properties.Mask.EditMask")
        Me.tseFinalSexta.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("tseFinalSexta.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        '
        'tseIniciosexta
        '
        resources.ApplyResources(Me.tseIniciosexta, "tseIniciosexta")
        Me.tseIniciosexta.EnterMoveNextControl = True
        Me.tseIniciosexta.MenuManager = Me.RibbonControl1
        Me.tseIniciosexta.Name = "tseIniciosexta"
        Me.tseIniciosexta.Properties.AllowEditDays = False
        Me.tseIniciosexta.Properties.AllowEditSeconds = False
        Me.tseIniciosexta.Properties.AppearanceFocused.BackColor = CType(resources.GetObject("tseIniciosexta.Properties.AppearanceFocused.BackColor"), System.Drawing.Color)
        Me.tseIniciosexta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.tseIniciosexta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("tseIniciosexta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.tseIniciosexta.Properties.Mask.EditMask = resources.GetString("tseIniciosexta.Properties.Mask.EditMask")
        Me.tseIniciosexta.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("tseIniciosexta.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        '
        'chkAtivarSexta
        '
        Me.chkAtivarSexta.EnterMoveNextControl = True
        resources.ApplyResources(Me.chkAtivarSexta, "chkAtivarSexta")
        Me.chkAtivarSexta.MenuManager = Me.RibbonControl1
        Me.chkAtivarSexta.Name = "chkAtivarSexta"
        Me.chkAtivarSexta.Properties.Caption = resources.GetString("chkAtivarSexta.Properties.Caption")
        '
        'lcGrpBaseSexta
        '
        Me.lcGrpBaseSexta.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseSexta.GroupBordersVisible = False
        Me.lcGrpBaseSexta.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciAtivarSexta, Me.lciInicioSexta, Me.lciFinalSexta})
        Me.lcGrpBaseSexta.Name = "lcGrpBaseSexta"
        Me.lcGrpBaseSexta.Size = New System.Drawing.Size(133, 132)
        Me.lcGrpBaseSexta.TextVisible = False
        '
        'lciAtivarSexta
        '
        Me.lciAtivarSexta.Control = Me.chkAtivarSexta
        Me.lciAtivarSexta.Location = New System.Drawing.Point(0, 0)
        Me.lciAtivarSexta.Name = "lciAtivarSexta"
        Me.lciAtivarSexta.Size = New System.Drawing.Size(113, 23)
        Me.lciAtivarSexta.TextSize = New System.Drawing.Size(0, 0)
        Me.lciAtivarSexta.TextVisible = False
        '
        'lciInicioSexta
        '
        Me.lciInicioSexta.Control = Me.tseIniciosexta
        Me.lciInicioSexta.Location = New System.Drawing.Point(0, 23)
        Me.lciInicioSexta.Name = "lciInicioSexta"
        Me.lciInicioSexta.Size = New System.Drawing.Size(113, 40)
        resources.ApplyResources(Me.lciInicioSexta, "lciInicioSexta")
        Me.lciInicioSexta.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciInicioSexta.TextSize = New System.Drawing.Size(53, 13)
        '
        'lciFinalSexta
        '
        Me.lciFinalSexta.Control = Me.tseFinalSexta
        Me.lciFinalSexta.Location = New System.Drawing.Point(0, 63)
        Me.lciFinalSexta.Name = "lciFinalSexta"
        Me.lciFinalSexta.Size = New System.Drawing.Size(113, 49)
        resources.ApplyResources(Me.lciFinalSexta, "lciFinalSexta")
        Me.lciFinalSexta.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFinalSexta.TextSize = New System.Drawing.Size(53, 13)
        '
        'grpQuinta
        '
        Me.grpQuinta.Appearance.BackColor = CType(resources.GetObject("grpQuinta.Appearance.BackColor"), System.Drawing.Color)
        Me.grpQuinta.Appearance.Options.UseBackColor = True
        Me.grpQuinta.Controls.Add(Me.lcBaseQuinta)
        Me.grpQuinta.GroupStyle = DevExpress.Utils.GroupStyle.Card
        resources.ApplyResources(Me.grpQuinta, "grpQuinta")
        Me.grpQuinta.Name = "grpQuinta"
        '
        'lcBaseQuinta
        '
        Me.lcBaseQuinta.AllowCustomization = False
        Me.lcBaseQuinta.Controls.Add(Me.tseFinalQuinta)
        Me.lcBaseQuinta.Controls.Add(Me.tseInicioQuinta)
        Me.lcBaseQuinta.Controls.Add(Me.chkAtivarQuinta)
        resources.ApplyResources(Me.lcBaseQuinta, "lcBaseQuinta")
        Me.lcBaseQuinta.Name = "lcBaseQuinta"
        Me.lcBaseQuinta.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseQuinta.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseQuinta.Root = Me.lcGrpBaseQuinta
        '
        'tseFinalQuinta
        '
        resources.ApplyResources(Me.tseFinalQuinta, "tseFinalQuinta")
        Me.tseFinalQuinta.EnterMoveNextControl = True
        Me.tseFinalQuinta.MenuManager = Me.RibbonControl1
        Me.tseFinalQuinta.Name = "tseFinalQuinta"
        Me.tseFinalQuinta.Properties.AllowEditDays = False
        Me.tseFinalQuinta.Properties.AllowEditSeconds = False
        Me.tseFinalQuinta.Properties.AppearanceFocused.BackColor = CType(resources.GetObject("tseFinalQuinta.Properties.AppearanceFocused.BackColor"), System.Drawing.Color)
        Me.tseFinalQuinta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.tseFinalQuinta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("tseFinalQuinta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.tseFinalQuinta.Properties.Mask.EditMask = resources.GetString("tseFinalQuinta.Properties.Mask.EditMask")
        Me.tseFinalQuinta.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("tseFinalQuinta.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        '
        'tseInicioQuinta
        '
        resources.ApplyResources(Me.tseInicioQuinta, "tseInicioQuinta")
        Me.tseInicioQuinta.EnterMoveNextControl = True
        Me.tseInicioQuinta.MenuManager = Me.RibbonControl1
        Me.tseInicioQuinta.Name = "tseInicioQuinta"
        Me.tseInicioQuinta.Properties.AllowEditDays = False
        Me.tseInicioQuinta.Properties.AllowEditSeconds = False
        Me.tseInicioQuinta.Properties.AppearanceFocused.BackColor = CType(resources.GetObject("tseInicioQuinta.Properties.AppearanceFocused.BackColor"), System.Drawing.Color)
        Me.tseInicioQuinta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.tseInicioQuinta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("tseInicioQuinta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.tseInicioQuinta.Properties.Mask.EditMask = resources.GetString("tseInicioQuinta.Properties.Mask.EditMask")
        Me.tseInicioQuinta.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("tseInicioQuinta.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        '
        'chkAtivarQuinta
        '
        Me.chkAtivarQuinta.EnterMoveNextControl = True
        resources.ApplyResources(Me.chkAtivarQuinta, "chkAtivarQuinta")
        Me.chkAtivarQuinta.MenuManager = Me.RibbonControl1
        Me.chkAtivarQuinta.Name = "chkAtivarQuinta"
        Me.chkAtivarQuinta.Properties.Caption = resources.GetString("chkAtivarQuinta.Properties.Caption")
        '
        'lcGrpBaseQuinta
        '
        Me.lcGrpBaseQuinta.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseQuinta.GroupBordersVisible = False
        Me.lcGrpBaseQuinta.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciAtivarQuinta, Me.lciInicioQuinta, Me.lciFinalQuinta})
        Me.lcGrpBaseQuinta.Name = "lcGrpBaseQuinta"
        Me.lcGrpBaseQuinta.Size = New System.Drawing.Size(134, 132)
        Me.lcGrpBaseQuinta.TextVisible = False
        '
        'lciAtivarQuinta
        '
        Me.lciAtivarQuinta.Control = Me.chkAtivarQuinta
        Me.lciAtivarQuinta.Location = New System.Drawing.Point(0, 0)
        Me.lciAtivarQuinta.Name = "lciAtivarQuinta"
        Me.lciAtivarQuinta.Size = New System.Drawing.Size(114, 23)
        Me.lciAtivarQuinta.TextSize = New System.Drawing.Size(0, 0)
        Me.lciAtivarQuinta.TextVisible = False
        '
        'lciInicioQuinta
        '
        Me.lciInicioQuinta.Control = Me.tseInicioQuinta
        Me.lciInicioQuinta.Location = New System.Drawing.Point(0, 23)
        Me.lciInicioQuinta.Name = "lciInicioQuinta"
        Me.lciInicioQuinta.Size = New System.Drawing.Size(114, 40)
        resources.ApplyResources(Me.lciInicioQuinta, "lciInicioQuinta")
        Me.lciInicioQuinta.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciInicioQuinta.TextSize = New System.Drawing.Size(53, 13)
        '
        'lciFinalQuinta
        '
        Me.lciFinalQuinta.Control = Me.tseFinalQuinta
        Me.lciFinalQuinta.Location = New System.Drawing.Point(0, 63)
        Me.lciFinalQuinta.Name = "lciFinalQuinta"
        Me.lciFinalQuinta.Size = New System.Drawing.Size(114, 49)
        resources.ApplyResources(Me.lciFinalQuinta, "lciFinalQuinta")
        Me.lciFinalQuinta.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFinalQuinta.TextSize = New System.Drawing.Size(53, 13)
        '
        'grpQuarta
        '
        Me.grpQuarta.Appearance.BackColor = CType(resources.GetObject("grpQuarta.Appearance.BackColor"), System.Drawing.Color)
        Me.grpQuarta.Appearance.Options.UseBackColor = True
        Me.grpQuarta.Controls.Add(Me.lcBaseQuarta)
        Me.grpQuarta.GroupStyle = DevExpress.Utils.GroupStyle.Card
        resources.ApplyResources(Me.grpQuarta, "grpQuarta")
        Me.grpQuarta.Name = "grpQuarta"
        '
        'lcBaseQuarta
        '
        Me.lcBaseQuarta.AllowCustomization = False
        Me.lcBaseQuarta.Controls.Add(Me.tseFinalQuarta)
        Me.lcBaseQuarta.Controls.Add(Me.tseInicioQuarta)
        Me.lcBaseQuarta.Controls.Add(Me.chkAtivarQuarta)
        resources.ApplyResources(Me.lcBaseQuarta, "lcBaseQuarta")
        Me.lcBaseQuarta.Name = "lcBaseQuarta"
        Me.lcBaseQuarta.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseQuarta.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseQuarta.Root = Me.lcGrpBaseQuarta
        '
        'tseFinalQuarta
        '
        resources.ApplyResources(Me.tseFinalQuarta, "tseFinalQuarta")
        Me.tseFinalQuarta.EnterMoveNextControl = True
        Me.tseFinalQuarta.MenuManager = Me.RibbonControl1
        Me.tseFinalQuarta.Name = "tseFinalQuarta"
        Me.tseFinalQuarta.Properties.AllowEditDays = False
        Me.tseFinalQuarta.Properties.AllowEditSeconds = False
        Me.tseFinalQuarta.Properties.AppearanceFocused.BackColor = CType(resources.GetObject("tseFinalQuarta.Properties.AppearanceFocused.BackColor"), System.Drawing.Color)
        Me.tseFinalQuarta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.tseFinalQuarta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("tseFinalQuarta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.tseFinalQuarta.Properties.Mask.EditMask = resources.GetString("tseFinalQuarta.Properties.Mask.EditMask")
        Me.tseFinalQuarta.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("tseFinalQuarta.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        '
        'tseInicioQuarta
        '
        resources.ApplyResources(Me.tseInicioQuarta, "tseInicioQuarta")
        Me.tseInicioQuarta.EnterMoveNextControl = True
        Me.tseInicioQuarta.MenuManager = Me.RibbonControl1
        Me.tseInicioQuarta.Name = "tseInicioQuarta"
        Me.tseInicioQuarta.Properties.AllowEditDays = False
        Me.tseInicioQuarta.Properties.AllowEditSeconds = False
        Me.tseInicioQuarta.Properties.AppearanceFocused.BackColor = CType(resources.GetObject("tseInicioQuarta.Properties.AppearanceFocused.BackColor"), System.Drawing.Color)
        Me.tseInicioQuarta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.tseInicioQuarta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("tseInicioQuarta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.tseInicioQuarta.Properties.Mask.EditMask = resources.GetString("tseInicioQuarta.Properties.Mask.EditMask")
        Me.tseInicioQuarta.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("tseInicioQuarta.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        '
        'chkAtivarQuarta
        '
        Me.chkAtivarQuarta.EnterMoveNextControl = True
        resources.ApplyResources(Me.chkAtivarQuarta, "chkAtivarQuarta")
        Me.chkAtivarQuarta.MenuManager = Me.RibbonControl1
        Me.chkAtivarQuarta.Name = "chkAtivarQuarta"
        Me.chkAtivarQuarta.Properties.Caption = resources.GetString("chkAtivarQuarta.Properties.Caption")
        '
        'lcGrpBaseQuarta
        '
        Me.lcGrpBaseQuarta.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseQuarta.GroupBordersVisible = False
        Me.lcGrpBaseQuarta.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciAtivarQuarta, Me.lciInicioQuarta, Me.lciFinalQuarta})
        Me.lcGrpBaseQuarta.Name = "lcGrpBaseQuarta"
        Me.lcGrpBaseQuarta.Size = New System.Drawing.Size(132, 132)
        Me.lcGrpBaseQuarta.TextVisible = False
        '
        'lciAtivarQuarta
        '
        Me.lciAtivarQuarta.Control = Me.chkAtivarQuarta
        Me.lciAtivarQuarta.Location = New System.Drawing.Point(0, 0)
        Me.lciAtivarQuarta.Name = "lciAtivarQuarta"
        Me.lciAtivarQuarta.Size = New System.Drawing.Size(112, 23)
        Me.lciAtivarQuarta.TextSize = New System.Drawing.Size(0, 0)
        Me.lciAtivarQuarta.TextVisible = False
        '
        'lciInicioQuarta
        '
        Me.lciInicioQuarta.Control = Me.tseInicioQuarta
        Me.lciInicioQuarta.Location = New System.Drawing.Point(0, 23)
        Me.lciInicioQuarta.Name = "lciInicioQuarta"
        Me.lciInicioQuarta.Size = New System.Drawing.Size(112, 40)
        resources.ApplyResources(Me.lciInicioQuarta, "lciInicioQuarta")
        Me.lciInicioQuarta.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciInicioQuarta.TextSize = New System.Drawing.Size(53, 13)
        '
        'lciFinalQuarta
        '
        Me.lciFinalQuarta.Control = Me.tseFinalQuarta
        Me.lciFinalQuarta.Location = New System.Drawing.Point(0, 63)
        Me.lciFinalQuarta.Name = "lciFinalQuarta"
        Me.lciFinalQuarta.Size = New System.Drawing.Size(112, 49)
        resources.ApplyResources(Me.lciFinalQuarta, "lciFinalQuarta")
        Me.lciFinalQuarta.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFinalQuarta.TextSize = New System.Drawing.Size(53, 13)
        '
        'grpTerca
        '
        Me.grpTerca.Appearance.BackColor = CType(resources.GetObject("grpTerca.Appearance.BackColor"), System.Drawing.Color)
        Me.grpTerca.Appearance.Options.UseBackColor = True
        Me.grpTerca.Controls.Add(Me.lcBaseGrpTerca)
        Me.grpTerca.GroupStyle = DevExpress.Utils.GroupStyle.Card
        resources.ApplyResources(Me.grpTerca, "grpTerca")
        Me.grpTerca.Name = "grpTerca"
        '
        'lcBaseGrpTerca
        '
        Me.lcBaseGrpTerca.AllowCustomization = False
        Me.lcBaseGrpTerca.Controls.Add(Me.tseFinalTerca)
        Me.lcBaseGrpTerca.Controls.Add(Me.tseInicioTerca)
        Me.lcBaseGrpTerca.Controls.Add(Me.chkAtivarTerca)
        resources.ApplyResources(Me.lcBaseGrpTerca, "lcBaseGrpTerca")
        Me.lcBaseGrpTerca.Name = "lcBaseGrpTerca"
        Me.lcBaseGrpTerca.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseGrpTerca.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseGrpTerca.Root = Me.lcGrpBaseTerca
        '
        'tseFinalTerca
        '
        resources.ApplyResources(Me.tseFinalTerca, "tseFinalTerca")
        Me.tseFinalTerca.EnterMoveNextControl = True
        Me.tseFinalTerca.MenuManager = Me.RibbonControl1
        Me.tseFinalTerca.Name = "tseFinalTerca"
        Me.tseFinalTerca.Properties.AllowEditDays = False
        Me.tseFinalTerca.Properties.AllowEditSeconds = False
        Me.tseFinalTerca.Properties.AppearanceFocused.BackColor = CType(resources.GetObject("tseFinalTerca.Properties.AppearanceFocused.BackColor"), System.Drawing.Color)
        Me.tseFinalTerca.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.tseFinalTerca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("tseFinalTerca.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.tseFinalTerca.Properties.Mask.EditMask = resources.GetString("tseFinalTerca.Properties.Mask.EditMask")
        Me.tseFinalTerca.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("tseFinalTerca.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        '
        'tseInicioTerca
        '
        resources.ApplyResources(Me.tseInicioTerca, "tseInicioTerca")
        Me.tseInicioTerca.EnterMoveNextControl = True
        Me.tseInicioTerca.MenuManager = Me.RibbonControl1
        Me.tseInicioTerca.Name = "tseInicioTerca"
        Me.tseInicioTerca.Properties.AllowEditDays = False
        Me.tseInicioTerca.Properties.AllowEditSeconds = False
        Me.tseInicioTerca.Properties.AppearanceFocused.BackColor = CType(resources.GetObject("tseInicioTerca.Properties.AppearanceFocused.BackColor"), System.Drawing.Color)
        Me.tseInicioTerca.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.tseInicioTerca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("tseInicioTerca.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.tseInicioTerca.Properties.Mask.EditMask = resources.GetString("tseInicioTerca.Properties.Mask.EditMask")
        Me.tseInicioTerca.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("tseInicioTerca.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        '
        'chkAtivarTerca
        '
        Me.chkAtivarTerca.EnterMoveNextControl = True
        resources.ApplyResources(Me.chkAtivarTerca, "chkAtivarTerca")
        Me.chkAtivarTerca.MenuManager = Me.RibbonControl1
        Me.chkAtivarTerca.Name = "chkAtivarTerca"
        Me.chkAtivarTerca.Properties.Caption = resources.GetString("chkAtivarTerca.Properties.Caption")
        '
        'lcGrpBaseTerca
        '
        Me.lcGrpBaseTerca.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseTerca.GroupBordersVisible = False
        Me.lcGrpBaseTerca.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciAtivarTerca, Me.lciInicioTerca, Me.lciFinalTerca})
        Me.lcGrpBaseTerca.Name = "lcGrpBaseTerca"
        Me.lcGrpBaseTerca.Size = New System.Drawing.Size(134, 132)
        Me.lcGrpBaseTerca.TextVisible = False
        '
        'lciAtivarTerca
        '
        Me.lciAtivarTerca.Control = Me.chkAtivarTerca
        Me.lciAtivarTerca.Location = New System.Drawing.Point(0, 0)
        Me.lciAtivarTerca.Name = "lciAtivarTerca"
        Me.lciAtivarTerca.Size = New System.Drawing.Size(114, 23)
        Me.lciAtivarTerca.TextSize = New System.Drawing.Size(0, 0)
        Me.lciAtivarTerca.TextVisible = False
        '
        'lciInicioTerca
        '
        Me.lciInicioTerca.Control = Me.tseInicioTerca
        Me.lciInicioTerca.Location = New System.Drawing.Point(0, 23)
        Me.lciInicioTerca.Name = "lciInicioTerca"
        Me.lciInicioTerca.Size = New System.Drawing.Size(114, 40)
        resources.ApplyResources(Me.lciInicioTerca, "lciInicioTerca")
        Me.lciInicioTerca.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciInicioTerca.TextSize = New System.Drawing.Size(53, 13)
        '
        'lciFinalTerca
        '
        Me.lciFinalTerca.Control = Me.tseFinalTerca
        Me.lciFinalTerca.Location = New System.Drawing.Point(0, 63)
        Me.lciFinalTerca.Name = "lciFinalTerca"
        Me.lciFinalTerca.Size = New System.Drawing.Size(114, 49)
        resources.ApplyResources(Me.lciFinalTerca, "lciFinalTerca")
        Me.lciFinalTerca.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFinalTerca.TextSize = New System.Drawing.Size(53, 13)
        '
        'grpSegunda
        '
        Me.grpSegunda.Appearance.BackColor = CType(resources.GetObject("grpSegunda.Appearance.BackColor"), System.Drawing.Color)
        Me.grpSegunda.Appearance.Options.UseBackColor = True
        Me.grpSegunda.Controls.Add(Me.lcBaseGrpSegunda)
        Me.grpSegunda.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.grpSegunda.GroupStyle = DevExpress.Utils.GroupStyle.Card
        resources.ApplyResources(Me.grpSegunda, "grpSegunda")
        Me.grpSegunda.Name = "grpSegunda"
        '
        'lcBaseGrpSegunda
        '
        Me.lcBaseGrpSegunda.AllowCustomization = False
        Me.lcBaseGrpSegunda.Controls.Add(Me.tseFinalSegunda)
        Me.lcBaseGrpSegunda.Controls.Add(Me.tseInicioSegunda)
        Me.lcBaseGrpSegunda.Controls.Add(Me.chkAtivarSegunda)
        resources.ApplyResources(Me.lcBaseGrpSegunda, "lcBaseGrpSegunda")
        Me.lcBaseGrpSegunda.Name = "lcBaseGrpSegunda"
        Me.lcBaseGrpSegunda.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseGrpSegunda.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseGrpSegunda.Root = Me.lcGrpBaseSegunda
        '
        'tseFinalSegunda
        '
        resources.ApplyResources(Me.tseFinalSegunda, "tseFinalSegunda")
        Me.tseFinalSegunda.EnterMoveNextControl = True
        Me.tseFinalSegunda.MenuManager = Me.RibbonControl1
        Me.tseFinalSegunda.Name = "tseFinalSegunda"
        Me.tseFinalSegunda.Properties.AllowEditDays = False
        Me.tseFinalSegunda.Properties.AllowEditSeconds = False
        Me.tseFinalSegunda.Properties.AppearanceFocused.BackColor = CType(resources.GetObject("tseFinalSegunda.Properties.AppearanceFocused.BackColor"), System.Drawing.Color)
        Me.tseFinalSegunda.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.tseFinalSegunda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("tseFinalSegunda.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.tseFinalSegunda.Properties.Mask.EditMask = resources.GetString("tseFinalSegunda.Properties.Mask.EditMask")
        Me.tseFinalSegunda.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("tseFinalSegunda.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        '
        'tseInicioSegunda
        '
        resources.ApplyResources(Me.tseInicioSegunda, "tseInicioSegunda")
        Me.tseInicioSegunda.EnterMoveNextControl = True
        Me.tseInicioSegunda.MenuManager = Me.RibbonControl1
        Me.tseInicioSegunda.Name = "tseInicioSegunda"
        Me.tseInicioSegunda.Properties.AllowEditDays = False
        Me.tseInicioSegunda.Properties.AllowEditSeconds = False
        Me.tseInicioSegunda.Properties.AppearanceFocused.BackColor = CType(resources.GetObject("tseInicioSegunda.Properties.AppearanceFocused.BackColor"), System.Drawing.Color)
        Me.tseInicioSegunda.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.tseInicioSegunda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("tseInicioSegunda.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.tseInicioSegunda.Properties.Mask.EditMask = resources.GetString("tseInicioSegunda.Properties.Mask.EditMask")
        Me.tseInicioSegunda.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("tseInicioSegunda.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        '
        'chkAtivarSegunda
        '
        Me.chkAtivarSegunda.EnterMoveNextControl = True
        resources.ApplyResources(Me.chkAtivarSegunda, "chkAtivarSegunda")
        Me.chkAtivarSegunda.MenuManager = Me.RibbonControl1
        Me.chkAtivarSegunda.Name = "chkAtivarSegunda"
        Me.chkAtivarSegunda.Properties.Caption = resources.GetString("chkAtivarSegunda.Properties.Caption")
        '
        'lcGrpBaseSegunda
        '
        Me.lcGrpBaseSegunda.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseSegunda.GroupBordersVisible = False
        Me.lcGrpBaseSegunda.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciAtivarSegunda, Me.lciInicioSegunda, Me.lciFinalSegunda})
        Me.lcGrpBaseSegunda.Name = "lcGrpBaseSegunda"
        Me.lcGrpBaseSegunda.Size = New System.Drawing.Size(134, 132)
        Me.lcGrpBaseSegunda.TextVisible = False
        '
        'lciAtivarSegunda
        '
        Me.lciAtivarSegunda.Control = Me.chkAtivarSegunda
        Me.lciAtivarSegunda.Location = New System.Drawing.Point(0, 0)
        Me.lciAtivarSegunda.Name = "lciAtivarSegunda"
        Me.lciAtivarSegunda.Size = New System.Drawing.Size(114, 23)
        Me.lciAtivarSegunda.TextSize = New System.Drawing.Size(0, 0)
        Me.lciAtivarSegunda.TextVisible = False
        '
        'lciInicioSegunda
        '
        Me.lciInicioSegunda.Control = Me.tseInicioSegunda
        Me.lciInicioSegunda.Location = New System.Drawing.Point(0, 23)
        Me.lciInicioSegunda.Name = "lciInicioSegunda"
        Me.lciInicioSegunda.Size = New System.Drawing.Size(114, 40)
        resources.ApplyResources(Me.lciInicioSegunda, "lciInicioSegunda")
        Me.lciInicioSegunda.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciInicioSegunda.TextSize = New System.Drawing.Size(53, 13)
        '
        'lciFinalSegunda
        '
        Me.lciFinalSegunda.Control = Me.tseFinalSegunda
        Me.lciFinalSegunda.Location = New System.Drawing.Point(0, 63)
        Me.lciFinalSegunda.Name = "lciFinalSegunda"
        Me.lciFinalSegunda.Size = New System.Drawing.Size(114, 49)
        resources.ApplyResources(Me.lciFinalSegunda, "lciFinalSegunda")
        Me.lciFinalSegunda.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFinalSegunda.TextSize = New System.Drawing.Size(53, 13)
        '
        'grpDomingo
        '
        Me.grpDomingo.Appearance.BackColor = CType(resources.GetObject("grpDomingo.Appearance.BackColor"), System.Drawing.Color)
        Me.grpDomingo.Appearance.Options.UseBackColor = True
        Me.grpDomingo.Controls.Add(Me.lcBaseGrpDomingo)
        Me.grpDomingo.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.grpDomingo.GroupStyle = DevExpress.Utils.GroupStyle.Card
        resources.ApplyResources(Me.grpDomingo, "grpDomingo")
        Me.grpDomingo.Name = "grpDomingo"
        '
        'lcBaseGrpDomingo
        '
        Me.lcBaseGrpDomingo.AllowCustomization = False
        Me.lcBaseGrpDomingo.Controls.Add(Me.tseFinalDomingo)
        Me.lcBaseGrpDomingo.Controls.Add(Me.tseInicioDomingo)
        Me.lcBaseGrpDomingo.Controls.Add(Me.chkAtivarDomingo)
        resources.ApplyResources(Me.lcBaseGrpDomingo, "lcBaseGrpDomingo")
        Me.lcBaseGrpDomingo.Name = "lcBaseGrpDomingo"
        Me.lcBaseGrpDomingo.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseGrpDomingo.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseGrpDomingo.Root = Me.lcGrpBaseDomingo
        '
        'tseFinalDomingo
        '
        resources.ApplyResources(Me.tseFinalDomingo, "tseFinalDomingo")
        Me.tseFinalDomingo.EnterMoveNextControl = True
        Me.tseFinalDomingo.MenuManager = Me.RibbonControl1
        Me.tseFinalDomingo.Name = "tseFinalDomingo"
        Me.tseFinalDomingo.Properties.AllowEditDays = False
        Me.tseFinalDomingo.Properties.AllowEditSeconds = False
        Me.tseFinalDomingo.Properties.AppearanceFocused.BackColor = CType(resources.GetObject("tseFinalDomingo.Properties.AppearanceFocused.BackColor"), System.Drawing.Color)
        Me.tseFinalDomingo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.tseFinalDomingo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("tseFinalDomingo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.tseFinalDomingo.Properties.Mask.EditMask = resources.GetString("tseFinalDomingo.Properties.Mask.EditMask")
        Me.tseFinalDomingo.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("tseFinalDomingo.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        '
        'tseInicioDomingo
        '
        resources.ApplyResources(Me.tseInicioDomingo, "tseInicioDomingo")
        Me.tseInicioDomingo.EnterMoveNextControl = True
        Me.tseInicioDomingo.MenuManager = Me.RibbonControl1
        Me.tseInicioDomingo.Name = "tseInicioDomingo"
        Me.tseInicioDomingo.Properties.AllowEditDays = False
        Me.tseInicioDomingo.Properties.AllowEditSeconds = False
        Me.tseInicioDomingo.Properties.AppearanceFocused.BackColor = CType(resources.GetObject("tseInicioDomingo.Properties.AppearanceFocused.BackColor"), System.Drawing.Color)
        Me.tseInicioDomingo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.tseInicioDomingo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("tseInicioDomingo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.tseInicioDomingo.Properties.Mask.EditMask = resources.GetString("tseInicioDomingo.Properties.Mask.EditMask")
        Me.tseInicioDomingo.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("tseInicioDomingo.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.tseInicioDomingo.Properties.MaxSeconds = 0
        '
        'chkAtivarDomingo
        '
        Me.chkAtivarDomingo.EnterMoveNextControl = True
        resources.ApplyResources(Me.chkAtivarDomingo, "chkAtivarDomingo")
        Me.chkAtivarDomingo.MenuManager = Me.RibbonControl1
        Me.chkAtivarDomingo.Name = "chkAtivarDomingo"
        Me.chkAtivarDomingo.Properties.Caption = resources.GetString("chkAtivarDomingo.Properties.Caption")
        '
        'lcGrpBaseDomingo
        '
        Me.lcGrpBaseDomingo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseDomingo.GroupBordersVisible = False
        Me.lcGrpBaseDomingo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciAtivarDomingo, Me.lciInicioDomingo, Me.lciFinalDomingo})
        Me.lcGrpBaseDomingo.Name = "lcGrpBaseDomingo"
        Me.lcGrpBaseDomingo.Size = New System.Drawing.Size(133, 132)
        Me.lcGrpBaseDomingo.TextVisible = False
        '
        'lciAtivarDomingo
        '
        Me.lciAtivarDomingo.Control = Me.chkAtivarDomingo
        Me.lciAtivarDomingo.Location = New System.Drawing.Point(0, 0)
        Me.lciAtivarDomingo.Name = "lciAtivarDomingo"
        Me.lciAtivarDomingo.Size = New System.Drawing.Size(113, 23)
        Me.lciAtivarDomingo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciAtivarDomingo.TextVisible = False
        '
        'lciInicioDomingo
        '
        Me.lciInicioDomingo.Control = Me.tseInicioDomingo
        Me.lciInicioDomingo.Location = New System.Drawing.Point(0, 23)
        Me.lciInicioDomingo.Name = "lciInicioDomingo"
        Me.lciInicioDomingo.Size = New System.Drawing.Size(113, 40)
        resources.ApplyResources(Me.lciInicioDomingo, "lciInicioDomingo")
        Me.lciInicioDomingo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciInicioDomingo.TextSize = New System.Drawing.Size(53, 13)
        '
        'lciFinalDomingo
        '
        Me.lciFinalDomingo.Control = Me.tseFinalDomingo
        Me.lciFinalDomingo.Location = New System.Drawing.Point(0, 63)
        Me.lciFinalDomingo.Name = "lciFinalDomingo"
        Me.lciFinalDomingo.Size = New System.Drawing.Size(113, 49)
        resources.ApplyResources(Me.lciFinalDomingo, "lciFinalDomingo")
        Me.lciFinalDomingo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFinalDomingo.TextSize = New System.Drawing.Size(53, 13)
        '
        'cmbCategoria
        '
        Me.cmbCategoria.EnterMoveNextControl = True
        resources.ApplyResources(Me.cmbCategoria, "cmbCategoria")
        Me.cmbCategoria.MenuManager = Me.RibbonControl1
        Me.cmbCategoria.Name = "cmbCategoria"
        Me.cmbCategoria.Properties.AppearanceFocused.BackColor = CType(resources.GetObject("cmbCategoria.Properties.AppearanceFocused.BackColor"), System.Drawing.Color)
        Me.cmbCategoria.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("cmbCategoria.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbCategoria.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        '
        'cmbGrupo
        '
        Me.cmbGrupo.EnterMoveNextControl = True
        resources.ApplyResources(Me.cmbGrupo, "cmbGrupo")
        Me.cmbGrupo.MenuManager = Me.RibbonControl1
        Me.cmbGrupo.Name = "cmbGrupo"
        Me.cmbGrupo.Properties.AppearanceFocused.BackColor = CType(resources.GetObject("cmbGrupo.Properties.AppearanceFocused.BackColor"), System.Drawing.Color)
        Me.cmbGrupo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbGrupo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("cmbGrupo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbGrupo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cmbGrupo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'grdControlCategoriaEcommerce
        '
        resources.ApplyResources(Me.grdControlCategoriaEcommerce, "grdControlCategoriaEcommerce")
        Me.grdControlCategoriaEcommerce.MainView = Me.grdViewCategoriaEcommerce
        Me.grdControlCategoriaEcommerce.MenuManager = Me.RibbonControl1
        Me.grdControlCategoriaEcommerce.Name = "grdControlCategoriaEcommerce"
        Me.grdControlCategoriaEcommerce.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCategoriaEcommerce})
        '
        'grdViewCategoriaEcommerce
        '
        Me.grdViewCategoriaEcommerce.GridControl = Me.grdControlCategoriaEcommerce
        Me.grdViewCategoriaEcommerce.Name = "grdViewCategoriaEcommerce"
        '
        'lcGrpBase
        '
        Me.lcGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBase.GroupBordersVisible = False
        Me.lcGrpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.lcGrpBase.Name = "Root"
        Me.lcGrpBase.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.lcGrpBase.Size = New System.Drawing.Size(1016, 571)
        Me.lcGrpBase.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup1
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(1014, 569)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCmbGrupo, Me.lciLkpSubgrupo, Me.lciCmbCategoria, Me.lciGrpDomingo, Me.lciGrpSegunda, Me.lciGrpTerca, Me.lciGrpQuarta, Me.lciGrpQuinta, Me.lciGrpSexta, Me.lciGrpSabado, Me.lciGrdCategoriaEcommerce})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(990, 545)
        '
        'lciCmbGrupo
        '
        Me.lciCmbGrupo.Control = Me.cmbGrupo
        Me.lciCmbGrupo.Location = New System.Drawing.Point(0, 0)
        Me.lciCmbGrupo.Name = "lciCmbGrupo"
        Me.lciCmbGrupo.Size = New System.Drawing.Size(283, 40)
        resources.ApplyResources(Me.lciCmbGrupo, "lciCmbGrupo")
        Me.lciCmbGrupo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbGrupo.TextSize = New System.Drawing.Size(47, 13)
        '
        'lciLkpSubgrupo
        '
        Me.lciLkpSubgrupo.Control = Me.lkpSubgrupo
        Me.lciLkpSubgrupo.Location = New System.Drawing.Point(283, 0)
        Me.lciLkpSubgrupo.Name = "lciLkpSubgrupo"
        Me.lciLkpSubgrupo.Size = New System.Drawing.Size(353, 40)
        resources.ApplyResources(Me.lciLkpSubgrupo, "lciLkpSubgrupo")
        Me.lciLkpSubgrupo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciLkpSubgrupo.TextSize = New System.Drawing.Size(47, 13)
        '
        'lciCmbCategoria
        '
        Me.lciCmbCategoria.Control = Me.cmbCategoria
        Me.lciCmbCategoria.Location = New System.Drawing.Point(636, 0)
        Me.lciCmbCategoria.MinSize = New System.Drawing.Size(100, 40)
        Me.lciCmbCategoria.Name = "lciCmbCategoria"
        Me.lciCmbCategoria.Size = New System.Drawing.Size(354, 40)
        Me.lciCmbCategoria.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.lciCmbCategoria, "lciCmbCategoria")
        Me.lciCmbCategoria.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbCategoria.TextSize = New System.Drawing.Size(47, 13)
        '
        'lciGrpDomingo
        '
        Me.lciGrpDomingo.Control = Me.grpDomingo
        Me.lciGrpDomingo.Location = New System.Drawing.Point(0, 40)
        Me.lciGrpDomingo.MaxSize = New System.Drawing.Size(0, 159)
        Me.lciGrpDomingo.MinSize = New System.Drawing.Size(5, 5)
        Me.lciGrpDomingo.Name = "lciGrpDomingo"
        Me.lciGrpDomingo.Size = New System.Drawing.Size(141, 159)
        Me.lciGrpDomingo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrpDomingo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrpDomingo.TextVisible = False
        '
        'lciGrpSegunda
        '
        Me.lciGrpSegunda.Control = Me.grpSegunda
        Me.lciGrpSegunda.Location = New System.Drawing.Point(141, 40)
        Me.lciGrpSegunda.MaxSize = New System.Drawing.Size(0, 159)
        Me.lciGrpSegunda.MinSize = New System.Drawing.Size(5, 5)
        Me.lciGrpSegunda.Name = "lciGrpSegunda"
        Me.lciGrpSegunda.Size = New System.Drawing.Size(142, 159)
        Me.lciGrpSegunda.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrpSegunda.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrpSegunda.TextVisible = False
        '
        'lciGrpTerca
        '
        Me.lciGrpTerca.Control = Me.grpTerca
        Me.lciGrpTerca.Location = New System.Drawing.Point(283, 40)
        Me.lciGrpTerca.MaxSize = New System.Drawing.Size(0, 159)
        Me.lciGrpTerca.MinSize = New System.Drawing.Size(5, 5)
        Me.lciGrpTerca.Name = "lciGrpTerca"
        Me.lciGrpTerca.Size = New System.Drawing.Size(142, 159)
        Me.lciGrpTerca.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrpTerca.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrpTerca.TextVisible = False
        '
        'lciGrpQuarta
        '
        Me.lciGrpQuarta.Control = Me.grpQuarta
        Me.lciGrpQuarta.Location = New System.Drawing.Point(425, 40)
        Me.lciGrpQuarta.MaxSize = New System.Drawing.Size(0, 159)
        Me.lciGrpQuarta.MinSize = New System.Drawing.Size(5, 5)
        Me.lciGrpQuarta.Name = "lciGrpQuarta"
        Me.lciGrpQuarta.Size = New System.Drawing.Size(140, 159)
        Me.lciGrpQuarta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrpQuarta.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrpQuarta.TextVisible = False
        '
        'lciGrpQuinta
        '
        Me.lciGrpQuinta.Control = Me.grpQuinta
        Me.lciGrpQuinta.Location = New System.Drawing.Point(565, 40)
        Me.lciGrpQuinta.MaxSize = New System.Drawing.Size(0, 159)
        Me.lciGrpQuinta.MinSize = New System.Drawing.Size(5, 5)
        Me.lciGrpQuinta.Name = "lciGrpQuinta"
        Me.lciGrpQuinta.Size = New System.Drawing.Size(142, 159)
        Me.lciGrpQuinta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrpQuinta.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrpQuinta.TextVisible = False
        '
        'lciGrpSexta
        '
        Me.lciGrpSexta.Control = Me.grpSexta
        Me.lciGrpSexta.Location = New System.Drawing.Point(707, 40)
        Me.lciGrpSexta.MaxSize = New System.Drawing.Size(0, 159)
        Me.lciGrpSexta.MinSize = New System.Drawing.Size(5, 5)
        Me.lciGrpSexta.Name = "lciGrpSexta"
        Me.lciGrpSexta.Size = New System.Drawing.Size(141, 159)
        Me.lciGrpSexta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrpSexta.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrpSexta.TextVisible = False
        '
        'lciGrpSabado
        '
        Me.lciGrpSabado.Control = Me.grpSabado
        Me.lciGrpSabado.Location = New System.Drawing.Point(848, 40)
        Me.lciGrpSabado.MaxSize = New System.Drawing.Size(0, 159)
        Me.lciGrpSabado.MinSize = New System.Drawing.Size(5, 5)
        Me.lciGrpSabado.Name = "lciGrpSabado"
        Me.lciGrpSabado.Size = New System.Drawing.Size(142, 159)
        Me.lciGrpSabado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrpSabado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrpSabado.TextVisible = False
        '
        'lciGrdCategoriaEcommerce
        '
        Me.lciGrdCategoriaEcommerce.Control = Me.grdControlCategoriaEcommerce
        Me.lciGrdCategoriaEcommerce.Location = New System.Drawing.Point(0, 199)
        Me.lciGrdCategoriaEcommerce.Name = "lciGrdCategoriaEcommerce"
        Me.lciGrdCategoriaEcommerce.Size = New System.Drawing.Size(990, 346)
        Me.lciGrdCategoriaEcommerce.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrdCategoriaEcommerce.TextVisible = False
        '
        'frm_cadastro_grupo_subgrupo_ecommerce
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_cadastro_grupo_subgrupo_ecommerce"
        Me.ShowInTaskbar = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.lkpSubgrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSabado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSabado.ResumeLayout(False)
        CType(Me.lcBaseSabado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseSabado.ResumeLayout(False)
        CType(Me.tseFinalSabado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tseInicioSabado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAtivarSabado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBaseSabado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAtivarSabado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciInicioSabado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFinalSabado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSexta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSexta.ResumeLayout(False)
        CType(Me.lcBaseSexta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseSexta.ResumeLayout(False)
        CType(Me.tseFinalSexta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tseIniciosexta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAtivarSexta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBaseSexta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAtivarSexta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciInicioSexta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFinalSexta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpQuinta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpQuinta.ResumeLayout(False)
        CType(Me.lcBaseQuinta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseQuinta.ResumeLayout(False)
        CType(Me.tseFinalQuinta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tseInicioQuinta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAtivarQuinta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBaseQuinta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAtivarQuinta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciInicioQuinta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFinalQuinta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpQuarta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpQuarta.ResumeLayout(False)
        CType(Me.lcBaseQuarta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseQuarta.ResumeLayout(False)
        CType(Me.tseFinalQuarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tseInicioQuarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAtivarQuarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBaseQuarta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAtivarQuarta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciInicioQuarta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFinalQuarta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpTerca, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTerca.ResumeLayout(False)
        CType(Me.lcBaseGrpTerca, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseGrpTerca.ResumeLayout(False)
        CType(Me.tseFinalTerca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tseInicioTerca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAtivarTerca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBaseTerca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAtivarTerca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciInicioTerca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFinalTerca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSegunda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSegunda.ResumeLayout(False)
        CType(Me.lcBaseGrpSegunda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseGrpSegunda.ResumeLayout(False)
        CType(Me.tseFinalSegunda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tseInicioSegunda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAtivarSegunda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBaseSegunda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAtivarSegunda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciInicioSegunda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFinalSegunda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDomingo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDomingo.ResumeLayout(False)
        CType(Me.lcBaseGrpDomingo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseGrpDomingo.ResumeLayout(False)
        CType(Me.tseFinalDomingo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tseInicioDomingo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAtivarDomingo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBaseDomingo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAtivarDomingo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciInicioDomingo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFinalDomingo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlCategoriaEcommerce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCategoriaEcommerce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLkpSubgrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbCategoria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrpDomingo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrpSegunda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrpTerca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrpQuarta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrpQuinta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrpSexta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrpSabado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdCategoriaEcommerce, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
