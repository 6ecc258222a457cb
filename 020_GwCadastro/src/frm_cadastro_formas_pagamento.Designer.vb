Partial Class frm_cadastro_formas_pagamento
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_formas_pagamento))
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition3 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.tlColunaHistoricoNomeOperador = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tlColunaHistoricoLog = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tlColunaDescricao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tlColunaId = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSair = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.barEditFormasRecebimento = New DevExpress.XtraBars.BarEditItem()
        Me.pgbFormasRecebimento = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.grpBtnNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnExcluir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnSair = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.tabPnlCadastroFormasRecebimento = New DevExpress.XtraBars.Navigation.TabPane()
        Me.tabHistorcoExcluido = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.grdControlHistoricoExcluido = New DevExpress.XtraGrid.GridControl()
        Me.tlViewHistoricoExcluido = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.tlColunaHistoricoTransacao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tabFormasDeRecebimento = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.lcBaseFormasRecebimento = New DevExpress.XtraLayout.LayoutControl()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlOrdenacao = New DevExpress.XtraGrid.GridControl()
        Me.tlViewOrdenacao = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.txtDescricao = New DevExpress.XtraEditors.TextEdit()
        Me.cmbTipo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.grdControlFormasRecebimento = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFormasRecebimento = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkNaoVisualizar = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCadastrarNoEcf = New DevExpress.XtraEditors.CheckEdit()
        Me.memObservacao = New DevExpress.XtraEditors.MemoEdit()
        Me.chkCadastrarNoSite = New DevExpress.XtraEditors.CheckEdit()
        Me.lcGrpBaseFormasRecebimento = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTxtCodigo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtDescricao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbTipo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMemObservacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkNaoVisualizarPdv = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkEcommerce = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkCadastrarNoEcf = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdFormasRecebimento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdOrdenacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabEcommerceIntegracao = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.lcBaseEcommerceIntegracao = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlFormasRecebimentoDisponiveis = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFormasRecebimentoDisponiveis = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlFormasRecebimentoVinculadas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFormasRecebimentoVinculadas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlFormasRecebimentoIntegracao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFormasRecebimentoIntegacao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmbGateway = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lkpIntegracao = New DevExpress.XtraEditors.LookUpEdit()
        Me.lcGrpBaseEcommerceIntegracao = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciLkpIntegracao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFormasRecebimentoIntegracao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdFormasRecebimentoDisponiveis = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTabPanelHistorico = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pgbFormasRecebimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.tabPnlCadastroFormasRecebimento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPnlCadastroFormasRecebimento.SuspendLayout()
        Me.tabHistorcoExcluido.SuspendLayout()
        CType(Me.grdControlHistoricoExcluido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlViewHistoricoExcluido, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabFormasDeRecebimento.SuspendLayout()
        CType(Me.lcBaseFormasRecebimento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseFormasRecebimento.SuspendLayout()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlOrdenacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlViewOrdenacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTipo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFormasRecebimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFormasRecebimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNaoVisualizar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCadastrarNoEcf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCadastrarNoSite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseFormasRecebimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCodigo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtDescricao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbTipo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMemObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkNaoVisualizarPdv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkEcommerce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkCadastrarNoEcf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdFormasRecebimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdOrdenacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEcommerceIntegracao.SuspendLayout()
        CType(Me.lcBaseEcommerceIntegracao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseEcommerceIntegracao.SuspendLayout()
        CType(Me.grdControlFormasRecebimentoDisponiveis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFormasRecebimentoDisponiveis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFormasRecebimentoVinculadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFormasRecebimentoVinculadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFormasRecebimentoIntegracao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFormasRecebimentoIntegacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGateway.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkpIntegracao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseEcommerceIntegracao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLkpIntegracao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFormasRecebimentoIntegracao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdFormasRecebimentoDisponiveis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTabPanelHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlColunaHistoricoNomeOperador
        '
        Me.tlColunaHistoricoNomeOperador.Caption = "Operador"
        Me.tlColunaHistoricoNomeOperador.FieldName = "nome_operador"
        Me.tlColunaHistoricoNomeOperador.Name = "tlColunaHistoricoNomeOperador"
        Me.tlColunaHistoricoNomeOperador.Visible = True
        Me.tlColunaHistoricoNomeOperador.VisibleIndex = 1
        '
        'tlColunaHistoricoLog
        '
        Me.tlColunaHistoricoLog.Caption = "Log"
        Me.tlColunaHistoricoLog.FieldName = "log"
        Me.tlColunaHistoricoLog.Name = "tlColunaHistoricoLog"
        Me.tlColunaHistoricoLog.Visible = True
        Me.tlColunaHistoricoLog.VisibleIndex = 2
        '
        'tlColunaDescricao
        '
        Me.tlColunaDescricao.Caption = "Descrição"
        Me.tlColunaDescricao.FieldName = "descricao"
        Me.tlColunaDescricao.Name = "tlColunaDescricao"
        Me.tlColunaDescricao.Visible = True
        Me.tlColunaDescricao.VisibleIndex = 0
        '
        'tlColunaId
        '
        Me.tlColunaId.Caption = "Id"
        Me.tlColunaId.FieldName = "id"
        Me.tlColunaId.Name = "tlColunaId"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.btnSair, Me.lblEmpresa, Me.barEditFormasRecebimento})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 7
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.pgbFormasRecebimento})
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
        Me.btnNovo.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources._new
        Me.btnNovo.Name = "btnNovo"
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Inserir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGravar.Id = 2
        Me.btnGravar.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources.save
        Me.btnGravar.Name = "btnGravar"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        Me.btnExcluir.Id = 3
        Me.btnExcluir.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources.excluir
        Me.btnExcluir.Name = "btnExcluir"
        '
        'btnSair
        '
        Me.btnSair.Caption = "Sair" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnSair.Id = 4
        Me.btnSair.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources.voltar
        Me.btnSair.Name = "btnSair"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Id = 5
        Me.lblEmpresa.ImageOptions.Image = CType(resources.GetObject("lblEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        '
        'barEditFormasRecebimento
        '
        Me.barEditFormasRecebimento.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barEditFormasRecebimento.Caption = "Realizando Operação Aguarde..."
        Me.barEditFormasRecebimento.Edit = Me.pgbFormasRecebimento
        Me.barEditFormasRecebimento.Id = 6
        Me.barEditFormasRecebimento.Name = "barEditFormasRecebimento"
        Me.barEditFormasRecebimento.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'pgbFormasRecebimento
        '
        Me.pgbFormasRecebimento.Name = "pgbFormasRecebimento"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.grpBtnNovo, Me.grpBtnGravar, Me.grpBtnExcluir, Me.grpBtnSair})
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
        Me.RibbonStatusBar1.ItemLinks.Add(Me.barEditFormasRecebimento)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 634)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 27)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.tabPnlCadastroFormasRecebimento)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 77)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(277, 194, 650, 400))
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrpBase
        Me.lcBase.Size = New System.Drawing.Size(1008, 557)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'tabPnlCadastroFormasRecebimento
        '
        Me.tabPnlCadastroFormasRecebimento.AllowCollapse = DevExpress.Utils.DefaultBoolean.[Default]
        Me.tabPnlCadastroFormasRecebimento.Appearance.BackColor = System.Drawing.Color.White
        Me.tabPnlCadastroFormasRecebimento.Appearance.Options.UseBackColor = True
        Me.tabPnlCadastroFormasRecebimento.Controls.Add(Me.tabHistorcoExcluido)
        Me.tabPnlCadastroFormasRecebimento.Controls.Add(Me.tabFormasDeRecebimento)
        Me.tabPnlCadastroFormasRecebimento.Controls.Add(Me.tabEcommerceIntegracao)
        Me.tabPnlCadastroFormasRecebimento.Location = New System.Drawing.Point(24, 24)
        Me.tabPnlCadastroFormasRecebimento.Name = "tabPnlCadastroFormasRecebimento"
        Me.tabPnlCadastroFormasRecebimento.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.tabFormasDeRecebimento, Me.tabEcommerceIntegracao, Me.tabHistorcoExcluido})
        Me.tabPnlCadastroFormasRecebimento.RegularSize = New System.Drawing.Size(960, 509)
        Me.tabPnlCadastroFormasRecebimento.SelectedPage = Me.tabFormasDeRecebimento
        Me.tabPnlCadastroFormasRecebimento.Size = New System.Drawing.Size(960, 509)
        Me.tabPnlCadastroFormasRecebimento.TabAlignment = DevExpress.XtraEditors.Alignment.Near
        Me.tabPnlCadastroFormasRecebimento.TabIndex = 10
        Me.tabPnlCadastroFormasRecebimento.Text = "TabPane1"
        '
        'tabHistorcoExcluido
        '
        Me.tabHistorcoExcluido.Appearance.BackColor = System.Drawing.Color.White
        Me.tabHistorcoExcluido.Appearance.Options.UseBackColor = True
        Me.tabHistorcoExcluido.Caption = "Hitórico / Excluídos"
        Me.tabHistorcoExcluido.Controls.Add(Me.grdControlHistoricoExcluido)
        Me.tabHistorcoExcluido.Name = "tabHistorcoExcluido"
        Me.tabHistorcoExcluido.Size = New System.Drawing.Size(960, 464)
        '
        'grdControlHistoricoExcluido
        '
        Me.grdControlHistoricoExcluido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlHistoricoExcluido.Location = New System.Drawing.Point(0, 0)
        Me.grdControlHistoricoExcluido.MainView = Me.tlViewHistoricoExcluido
        Me.grdControlHistoricoExcluido.MenuManager = Me.RibbonControl1
        Me.grdControlHistoricoExcluido.Name = "grdControlHistoricoExcluido"
        Me.grdControlHistoricoExcluido.Size = New System.Drawing.Size(960, 464)
        Me.grdControlHistoricoExcluido.TabIndex = 0
        Me.grdControlHistoricoExcluido.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tlViewHistoricoExcluido})
        '
        'tlViewHistoricoExcluido
        '
        Me.tlViewHistoricoExcluido.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.tlColunaHistoricoTransacao, Me.tlColunaHistoricoNomeOperador, Me.tlColunaHistoricoLog})
        Me.tlViewHistoricoExcluido.ColumnSet.GroupColumn = Me.tlColunaHistoricoTransacao
        Me.tlViewHistoricoExcluido.GridControl = Me.grdControlHistoricoExcluido
        Me.tlViewHistoricoExcluido.Name = "tlViewHistoricoExcluido"
        Me.tlViewHistoricoExcluido.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(12, 8, 12, 8)
        Me.tlViewHistoricoExcluido.OptionsTiles.IndentBetweenGroups = 0
        Me.tlViewHistoricoExcluido.OptionsTiles.IndentBetweenItems = 0
        Me.tlViewHistoricoExcluido.OptionsTiles.ItemSize = New System.Drawing.Size(248, 100)
        Me.tlViewHistoricoExcluido.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.tlViewHistoricoExcluido.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tlViewHistoricoExcluido.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.tlViewHistoricoExcluido.OptionsTiles.RowCount = 0
        Me.tlViewHistoricoExcluido.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.tlColunaHistoricoTransacao, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.tlViewHistoricoExcluido.TileColumns.Add(TableColumnDefinition1)
        TableRowDefinition1.Length.Value = 27.0R
        TableRowDefinition2.Length.Value = 57.0R
        Me.tlViewHistoricoExcluido.TileRows.Add(TableRowDefinition1)
        Me.tlViewHistoricoExcluido.TileRows.Add(TableRowDefinition2)
        TileViewItemElement1.Column = Me.tlColunaHistoricoNomeOperador
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.Text = "tlColunaHistoricoNomeOperador"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement2.Appearance.Normal.Options.UseTextOptions = True
        TileViewItemElement2.Appearance.Normal.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        TileViewItemElement2.Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        TileViewItemElement2.Column = Me.tlColunaHistoricoLog
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement2.RowIndex = 1
        TileViewItemElement2.Text = "tlColunaHistoricoLog"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        Me.tlViewHistoricoExcluido.TileTemplate.Add(TileViewItemElement1)
        Me.tlViewHistoricoExcluido.TileTemplate.Add(TileViewItemElement2)
        '
        'tlColunaHistoricoTransacao
        '
        Me.tlColunaHistoricoTransacao.Caption = "Transação"
        Me.tlColunaHistoricoTransacao.FieldName = "transacao"
        Me.tlColunaHistoricoTransacao.Name = "tlColunaHistoricoTransacao"
        Me.tlColunaHistoricoTransacao.Visible = True
        Me.tlColunaHistoricoTransacao.VisibleIndex = 0
        '
        'tabFormasDeRecebimento
        '
        Me.tabFormasDeRecebimento.Appearance.BackColor = System.Drawing.Color.White
        Me.tabFormasDeRecebimento.Appearance.Options.UseBackColor = True
        Me.tabFormasDeRecebimento.Caption = "Formas de Recebimento"
        Me.tabFormasDeRecebimento.Controls.Add(Me.lcBaseFormasRecebimento)
        Me.tabFormasDeRecebimento.Name = "tabFormasDeRecebimento"
        Me.tabFormasDeRecebimento.Size = New System.Drawing.Size(960, 482)
        '
        'lcBaseFormasRecebimento
        '
        Me.lcBaseFormasRecebimento.Controls.Add(Me.txtCodigo)
        Me.lcBaseFormasRecebimento.Controls.Add(Me.grdControlOrdenacao)
        Me.lcBaseFormasRecebimento.Controls.Add(Me.txtDescricao)
        Me.lcBaseFormasRecebimento.Controls.Add(Me.cmbTipo)
        Me.lcBaseFormasRecebimento.Controls.Add(Me.grdControlFormasRecebimento)
        Me.lcBaseFormasRecebimento.Controls.Add(Me.chkNaoVisualizar)
        Me.lcBaseFormasRecebimento.Controls.Add(Me.chkCadastrarNoEcf)
        Me.lcBaseFormasRecebimento.Controls.Add(Me.memObservacao)
        Me.lcBaseFormasRecebimento.Controls.Add(Me.chkCadastrarNoSite)
        Me.lcBaseFormasRecebimento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseFormasRecebimento.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseFormasRecebimento.Name = "lcBaseFormasRecebimento"
        Me.lcBaseFormasRecebimento.Root = Me.lcGrpBaseFormasRecebimento
        Me.lcBaseFormasRecebimento.Size = New System.Drawing.Size(960, 482)
        Me.lcBaseFormasRecebimento.TabIndex = 0
        Me.lcBaseFormasRecebimento.Text = "LayoutControl1"
        '
        'txtCodigo
        '
        Me.txtCodigo.Location = New System.Drawing.Point(12, 28)
        Me.txtCodigo.MenuManager = Me.RibbonControl1
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.AllowFocused = False
        Me.txtCodigo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigo.Properties.ReadOnly = True
        Me.txtCodigo.Size = New System.Drawing.Size(58, 20)
        Me.txtCodigo.StyleController = Me.lcBaseFormasRecebimento
        Me.txtCodigo.TabIndex = 0
        Me.txtCodigo.TabStop = False
        '
        'grdControlOrdenacao
        '
        Me.grdControlOrdenacao.Location = New System.Drawing.Point(12, 349)
        Me.grdControlOrdenacao.MainView = Me.tlViewOrdenacao
        Me.grdControlOrdenacao.MenuManager = Me.RibbonControl1
        Me.grdControlOrdenacao.Name = "grdControlOrdenacao"
        Me.grdControlOrdenacao.Size = New System.Drawing.Size(936, 121)
        Me.grdControlOrdenacao.TabIndex = 11
        Me.grdControlOrdenacao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tlViewOrdenacao})
        '
        'tlViewOrdenacao
        '
        Me.tlViewOrdenacao.Appearance.EmptySpace.BackColor = System.Drawing.Color.White
        Me.tlViewOrdenacao.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tlViewOrdenacao.Appearance.ItemNormal.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.tlViewOrdenacao.Appearance.ItemNormal.ForeColor = System.Drawing.Color.White
        Me.tlViewOrdenacao.Appearance.ItemNormal.Options.UseBackColor = True
        Me.tlViewOrdenacao.Appearance.ItemNormal.Options.UseForeColor = True
        Me.tlViewOrdenacao.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.tlColunaDescricao, Me.tlColunaId})
        Me.tlViewOrdenacao.GridControl = Me.grdControlOrdenacao
        Me.tlViewOrdenacao.Name = "tlViewOrdenacao"
        Me.tlViewOrdenacao.OptionsTiles.ItemSize = New System.Drawing.Size(100, 80)
        Me.tlViewOrdenacao.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tlViewOrdenacao.OptionsTiles.RowCount = 0
        Me.tlViewOrdenacao.TileColumns.Add(TableColumnDefinition2)
        Me.tlViewOrdenacao.TileRows.Add(TableRowDefinition3)
        TileViewItemElement3.Appearance.Normal.Options.UseTextOptions = True
        TileViewItemElement3.Appearance.Normal.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        TileViewItemElement3.Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        TileViewItemElement3.Column = Me.tlColunaDescricao
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement3.Text = "tlColunaDescricao"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement4.Column = Me.tlColunaId
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement4.Text = "tlColunaId"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.tlViewOrdenacao.TileTemplate.Add(TileViewItemElement3)
        Me.tlViewOrdenacao.TileTemplate.Add(TileViewItemElement4)
        '
        'txtDescricao
        '
        Me.txtDescricao.EnterMoveNextControl = True
        Me.txtDescricao.Location = New System.Drawing.Point(74, 28)
        Me.txtDescricao.MenuManager = Me.RibbonControl1
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricao.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDescricao.Size = New System.Drawing.Size(603, 20)
        Me.txtDescricao.StyleController = Me.lcBaseFormasRecebimento
        Me.txtDescricao.TabIndex = 1
        '
        'cmbTipo
        '
        Me.cmbTipo.EnterMoveNextControl = True
        Me.cmbTipo.Location = New System.Drawing.Point(681, 28)
        Me.cmbTipo.MenuManager = Me.RibbonControl1
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbTipo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbTipo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTipo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbTipo.Size = New System.Drawing.Size(267, 20)
        Me.cmbTipo.StyleController = Me.lcBaseFormasRecebimento
        Me.cmbTipo.TabIndex = 2
        '
        'grdControlFormasRecebimento
        '
        Me.grdControlFormasRecebimento.Location = New System.Drawing.Point(12, 156)
        Me.grdControlFormasRecebimento.MainView = Me.grdViewFormasRecebimento
        Me.grdControlFormasRecebimento.MenuManager = Me.RibbonControl1
        Me.grdControlFormasRecebimento.Name = "grdControlFormasRecebimento"
        Me.grdControlFormasRecebimento.Size = New System.Drawing.Size(936, 189)
        Me.grdControlFormasRecebimento.TabIndex = 9
        Me.grdControlFormasRecebimento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFormasRecebimento})
        '
        'grdViewFormasRecebimento
        '
        Me.grdViewFormasRecebimento.GridControl = Me.grdControlFormasRecebimento
        Me.grdViewFormasRecebimento.Name = "grdViewFormasRecebimento"
        '
        'chkNaoVisualizar
        '
        Me.chkNaoVisualizar.EnterMoveNextControl = True
        Me.chkNaoVisualizar.Location = New System.Drawing.Point(12, 52)
        Me.chkNaoVisualizar.MenuManager = Me.RibbonControl1
        Me.chkNaoVisualizar.Name = "chkNaoVisualizar"
        Me.chkNaoVisualizar.Properties.Caption = "Não visualizar no PDV"
        Me.chkNaoVisualizar.Size = New System.Drawing.Size(125, 19)
        Me.chkNaoVisualizar.StyleController = Me.lcBaseFormasRecebimento
        Me.chkNaoVisualizar.TabIndex = 4
        '
        'chkCadastrarNoEcf
        '
        Me.chkCadastrarNoEcf.EnterMoveNextControl = True
        Me.chkCadastrarNoEcf.Location = New System.Drawing.Point(245, 52)
        Me.chkCadastrarNoEcf.MenuManager = Me.RibbonControl1
        Me.chkCadastrarNoEcf.Name = "chkCadastrarNoEcf"
        Me.chkCadastrarNoEcf.Properties.Caption = "Cadastrar no Ecf"
        Me.chkCadastrarNoEcf.Size = New System.Drawing.Size(104, 19)
        Me.chkCadastrarNoEcf.StyleController = Me.lcBaseFormasRecebimento
        Me.chkCadastrarNoEcf.TabIndex = 6
        '
        'memObservacao
        '
        Me.memObservacao.Location = New System.Drawing.Point(12, 92)
        Me.memObservacao.MenuManager = Me.RibbonControl1
        Me.memObservacao.Name = "memObservacao"
        Me.memObservacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.memObservacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.memObservacao.Properties.MaxLength = 499
        Me.memObservacao.Size = New System.Drawing.Size(936, 60)
        Me.memObservacao.StyleController = Me.lcBaseFormasRecebimento
        Me.memObservacao.TabIndex = 7
        '
        'chkCadastrarNoSite
        '
        Me.chkCadastrarNoSite.EnterMoveNextControl = True
        Me.chkCadastrarNoSite.Location = New System.Drawing.Point(141, 52)
        Me.chkCadastrarNoSite.MenuManager = Me.RibbonControl1
        Me.chkCadastrarNoSite.Name = "chkCadastrarNoSite"
        Me.chkCadastrarNoSite.Properties.Caption = "Ecommerce"
        Me.chkCadastrarNoSite.Size = New System.Drawing.Size(100, 19)
        Me.chkCadastrarNoSite.StyleController = Me.lcBaseFormasRecebimento
        Me.chkCadastrarNoSite.TabIndex = 5
        '
        'lcGrpBaseFormasRecebimento
        '
        Me.lcGrpBaseFormasRecebimento.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseFormasRecebimento.GroupBordersVisible = False
        Me.lcGrpBaseFormasRecebimento.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTxtCodigo, Me.lciTxtDescricao, Me.lciCmbTipo, Me.lciMemObservacao, Me.lciChkNaoVisualizarPdv, Me.lciChkEcommerce, Me.lciChkCadastrarNoEcf, Me.lciGrdFormasRecebimento, Me.lciGrdOrdenacao})
        Me.lcGrpBaseFormasRecebimento.Name = "lcGrpBaseFormasRecebimento"
        Me.lcGrpBaseFormasRecebimento.Size = New System.Drawing.Size(960, 482)
        Me.lcGrpBaseFormasRecebimento.TextVisible = False
        '
        'lciTxtCodigo
        '
        Me.lciTxtCodigo.Control = Me.txtCodigo
        Me.lciTxtCodigo.Location = New System.Drawing.Point(0, 0)
        Me.lciTxtCodigo.MaxSize = New System.Drawing.Size(62, 40)
        Me.lciTxtCodigo.MinSize = New System.Drawing.Size(62, 40)
        Me.lciTxtCodigo.Name = "lciTxtCodigo"
        Me.lciTxtCodigo.Size = New System.Drawing.Size(62, 40)
        Me.lciTxtCodigo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtCodigo.Text = "Código"
        Me.lciTxtCodigo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtCodigo.TextSize = New System.Drawing.Size(58, 13)
        '
        'lciTxtDescricao
        '
        Me.lciTxtDescricao.Control = Me.txtDescricao
        Me.lciTxtDescricao.Location = New System.Drawing.Point(62, 0)
        Me.lciTxtDescricao.Name = "lciTxtDescricao"
        Me.lciTxtDescricao.Size = New System.Drawing.Size(607, 40)
        Me.lciTxtDescricao.Text = "Descrição"
        Me.lciTxtDescricao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtDescricao.TextSize = New System.Drawing.Size(58, 13)
        '
        'lciCmbTipo
        '
        Me.lciCmbTipo.Control = Me.cmbTipo
        Me.lciCmbTipo.Location = New System.Drawing.Point(669, 0)
        Me.lciCmbTipo.MaxSize = New System.Drawing.Size(271, 40)
        Me.lciCmbTipo.MinSize = New System.Drawing.Size(271, 40)
        Me.lciCmbTipo.Name = "lciCmbTipo"
        Me.lciCmbTipo.Size = New System.Drawing.Size(271, 40)
        Me.lciCmbTipo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbTipo.Text = "Tipo"
        Me.lciCmbTipo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbTipo.TextSize = New System.Drawing.Size(58, 13)
        '
        'lciMemObservacao
        '
        Me.lciMemObservacao.Control = Me.memObservacao
        Me.lciMemObservacao.Location = New System.Drawing.Point(0, 64)
        Me.lciMemObservacao.MaxSize = New System.Drawing.Size(0, 80)
        Me.lciMemObservacao.MinSize = New System.Drawing.Size(1, 80)
        Me.lciMemObservacao.Name = "lciMemObservacao"
        Me.lciMemObservacao.Size = New System.Drawing.Size(940, 80)
        Me.lciMemObservacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMemObservacao.Text = "Observação"
        Me.lciMemObservacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciMemObservacao.TextSize = New System.Drawing.Size(58, 13)
        '
        'lciChkNaoVisualizarPdv
        '
        Me.lciChkNaoVisualizarPdv.Control = Me.chkNaoVisualizar
        Me.lciChkNaoVisualizarPdv.Location = New System.Drawing.Point(0, 40)
        Me.lciChkNaoVisualizarPdv.MaxSize = New System.Drawing.Size(129, 24)
        Me.lciChkNaoVisualizarPdv.MinSize = New System.Drawing.Size(129, 24)
        Me.lciChkNaoVisualizarPdv.Name = "lciChkNaoVisualizarPdv"
        Me.lciChkNaoVisualizarPdv.Size = New System.Drawing.Size(129, 24)
        Me.lciChkNaoVisualizarPdv.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkNaoVisualizarPdv.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkNaoVisualizarPdv.TextVisible = False
        '
        'lciChkEcommerce
        '
        Me.lciChkEcommerce.Control = Me.chkCadastrarNoSite
        Me.lciChkEcommerce.Location = New System.Drawing.Point(129, 40)
        Me.lciChkEcommerce.MaxSize = New System.Drawing.Size(104, 24)
        Me.lciChkEcommerce.MinSize = New System.Drawing.Size(104, 24)
        Me.lciChkEcommerce.Name = "lciChkEcommerce"
        Me.lciChkEcommerce.Size = New System.Drawing.Size(104, 24)
        Me.lciChkEcommerce.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkEcommerce.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkEcommerce.TextVisible = False
        '
        'lciChkCadastrarNoEcf
        '
        Me.lciChkCadastrarNoEcf.Control = Me.chkCadastrarNoEcf
        Me.lciChkCadastrarNoEcf.Location = New System.Drawing.Point(233, 40)
        Me.lciChkCadastrarNoEcf.MaxSize = New System.Drawing.Size(108, 24)
        Me.lciChkCadastrarNoEcf.MinSize = New System.Drawing.Size(104, 24)
        Me.lciChkCadastrarNoEcf.Name = "lciChkCadastrarNoEcf"
        Me.lciChkCadastrarNoEcf.Size = New System.Drawing.Size(707, 24)
        Me.lciChkCadastrarNoEcf.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkCadastrarNoEcf.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkCadastrarNoEcf.TextVisible = False
        '
        'lciGrdFormasRecebimento
        '
        Me.lciGrdFormasRecebimento.Control = Me.grdControlFormasRecebimento
        Me.lciGrdFormasRecebimento.Location = New System.Drawing.Point(0, 144)
        Me.lciGrdFormasRecebimento.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGrdFormasRecebimento.Name = "lciGrdFormasRecebimento"
        Me.lciGrdFormasRecebimento.Size = New System.Drawing.Size(940, 193)
        Me.lciGrdFormasRecebimento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrdFormasRecebimento.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrdFormasRecebimento.TextVisible = False
        '
        'lciGrdOrdenacao
        '
        Me.lciGrdOrdenacao.Control = Me.grdControlOrdenacao
        Me.lciGrdOrdenacao.Location = New System.Drawing.Point(0, 337)
        Me.lciGrdOrdenacao.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGrdOrdenacao.Name = "lciGrdOrdenacao"
        Me.lciGrdOrdenacao.Size = New System.Drawing.Size(940, 125)
        Me.lciGrdOrdenacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrdOrdenacao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrdOrdenacao.TextVisible = False
        '
        'tabEcommerceIntegracao
        '
        Me.tabEcommerceIntegracao.Appearance.BackColor = System.Drawing.Color.White
        Me.tabEcommerceIntegracao.Appearance.Options.UseBackColor = True
        Me.tabEcommerceIntegracao.Caption = "Ecommerce e Integração"
        Me.tabEcommerceIntegracao.Controls.Add(Me.lcBaseEcommerceIntegracao)
        Me.tabEcommerceIntegracao.Name = "tabEcommerceIntegracao"
        Me.tabEcommerceIntegracao.Size = New System.Drawing.Size(960, 486)
        '
        'lcBaseEcommerceIntegracao
        '
        Me.lcBaseEcommerceIntegracao.Controls.Add(Me.grdControlFormasRecebimentoDisponiveis)
        Me.lcBaseEcommerceIntegracao.Controls.Add(Me.grdControlFormasRecebimentoVinculadas)
        Me.lcBaseEcommerceIntegracao.Controls.Add(Me.grdControlFormasRecebimentoIntegracao)
        Me.lcBaseEcommerceIntegracao.Controls.Add(Me.cmbGateway)
        Me.lcBaseEcommerceIntegracao.Controls.Add(Me.lkpIntegracao)
        Me.lcBaseEcommerceIntegracao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseEcommerceIntegracao.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseEcommerceIntegracao.Name = "lcBaseEcommerceIntegracao"
        Me.lcBaseEcommerceIntegracao.Root = Me.lcGrpBaseEcommerceIntegracao
        Me.lcBaseEcommerceIntegracao.Size = New System.Drawing.Size(960, 486)
        Me.lcBaseEcommerceIntegracao.TabIndex = 0
        Me.lcBaseEcommerceIntegracao.Text = "LayoutControl1"
        '
        'grdControlFormasRecebimentoDisponiveis
        '
        Me.grdControlFormasRecebimentoDisponiveis.Location = New System.Drawing.Point(325, 112)
        Me.grdControlFormasRecebimentoDisponiveis.MainView = Me.grdViewFormasRecebimentoDisponiveis
        Me.grdControlFormasRecebimentoDisponiveis.MenuManager = Me.RibbonControl1
        Me.grdControlFormasRecebimentoDisponiveis.Name = "grdControlFormasRecebimentoDisponiveis"
        Me.grdControlFormasRecebimentoDisponiveis.Size = New System.Drawing.Size(309, 362)
        Me.grdControlFormasRecebimentoDisponiveis.TabIndex = 16
        Me.grdControlFormasRecebimentoDisponiveis.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFormasRecebimentoDisponiveis})
        '
        'grdViewFormasRecebimentoDisponiveis
        '
        Me.grdViewFormasRecebimentoDisponiveis.GridControl = Me.grdControlFormasRecebimentoDisponiveis
        Me.grdViewFormasRecebimentoDisponiveis.Name = "grdViewFormasRecebimentoDisponiveis"
        '
        'grdControlFormasRecebimentoVinculadas
        '
        Me.grdControlFormasRecebimentoVinculadas.Location = New System.Drawing.Point(638, 70)
        Me.grdControlFormasRecebimentoVinculadas.MainView = Me.grdViewFormasRecebimentoVinculadas
        Me.grdControlFormasRecebimentoVinculadas.MenuManager = Me.RibbonControl1
        Me.grdControlFormasRecebimentoVinculadas.Name = "grdControlFormasRecebimentoVinculadas"
        Me.grdControlFormasRecebimentoVinculadas.Size = New System.Drawing.Size(310, 404)
        Me.grdControlFormasRecebimentoVinculadas.TabIndex = 15
        Me.grdControlFormasRecebimentoVinculadas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFormasRecebimentoVinculadas})
        '
        'grdViewFormasRecebimentoVinculadas
        '
        Me.grdViewFormasRecebimentoVinculadas.GridControl = Me.grdControlFormasRecebimentoVinculadas
        Me.grdViewFormasRecebimentoVinculadas.Name = "grdViewFormasRecebimentoVinculadas"
        '
        'grdControlFormasRecebimentoIntegracao
        '
        Me.grdControlFormasRecebimentoIntegracao.Location = New System.Drawing.Point(12, 70)
        Me.grdControlFormasRecebimentoIntegracao.MainView = Me.grdViewFormasRecebimentoIntegacao
        Me.grdControlFormasRecebimentoIntegracao.MenuManager = Me.RibbonControl1
        Me.grdControlFormasRecebimentoIntegracao.Name = "grdControlFormasRecebimentoIntegracao"
        Me.grdControlFormasRecebimentoIntegracao.Size = New System.Drawing.Size(309, 404)
        Me.grdControlFormasRecebimentoIntegracao.TabIndex = 14
        Me.grdControlFormasRecebimentoIntegracao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFormasRecebimentoIntegacao})
        '
        'grdViewFormasRecebimentoIntegacao
        '
        Me.grdViewFormasRecebimentoIntegacao.GridControl = Me.grdControlFormasRecebimentoIntegracao
        Me.grdViewFormasRecebimentoIntegacao.Name = "grdViewFormasRecebimentoIntegacao"
        '
        'cmbGateway
        '
        Me.cmbGateway.Location = New System.Drawing.Point(325, 70)
        Me.cmbGateway.MenuManager = Me.RibbonControl1
        Me.cmbGateway.Name = "cmbGateway"
        Me.cmbGateway.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbGateway.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbGateway.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGateway.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbGateway.Size = New System.Drawing.Size(309, 20)
        Me.cmbGateway.StyleController = Me.lcBaseEcommerceIntegracao
        Me.cmbGateway.TabIndex = 13
        '
        'lkpIntegracao
        '
        Me.lkpIntegracao.Location = New System.Drawing.Point(12, 28)
        Me.lkpIntegracao.MenuManager = Me.RibbonControl1
        Me.lkpIntegracao.Name = "lkpIntegracao"
        Me.lkpIntegracao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lkpIntegracao.Size = New System.Drawing.Size(936, 20)
        Me.lkpIntegracao.StyleController = Me.lcBaseEcommerceIntegracao
        Me.lkpIntegracao.TabIndex = 12
        '
        'lcGrpBaseEcommerceIntegracao
        '
        Me.lcGrpBaseEcommerceIntegracao.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseEcommerceIntegracao.GroupBordersVisible = False
        Me.lcGrpBaseEcommerceIntegracao.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciLkpIntegracao, Me.lciFormasRecebimentoIntegracao, Me.LayoutControlItem3, Me.lciGrdFormasRecebimentoDisponiveis, Me.LayoutControlItem2})
        Me.lcGrpBaseEcommerceIntegracao.Name = "lcGrpBaseEcommerceIntegracao"
        Me.lcGrpBaseEcommerceIntegracao.Size = New System.Drawing.Size(960, 486)
        Me.lcGrpBaseEcommerceIntegracao.TextVisible = False
        '
        'lciLkpIntegracao
        '
        Me.lciLkpIntegracao.Control = Me.lkpIntegracao
        Me.lciLkpIntegracao.Location = New System.Drawing.Point(0, 0)
        Me.lciLkpIntegracao.MinSize = New System.Drawing.Size(206, 40)
        Me.lciLkpIntegracao.Name = "lciLkpIntegracao"
        Me.lciLkpIntegracao.Size = New System.Drawing.Size(940, 42)
        Me.lciLkpIntegracao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLkpIntegracao.Text = "Formas Recebimento"
        Me.lciLkpIntegracao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciLkpIntegracao.TextSize = New System.Drawing.Size(202, 13)
        Me.lciLkpIntegracao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciFormasRecebimentoIntegracao
        '
        Me.lciFormasRecebimentoIntegracao.Control = Me.grdControlFormasRecebimentoIntegracao
        Me.lciFormasRecebimentoIntegracao.Location = New System.Drawing.Point(0, 42)
        Me.lciFormasRecebimentoIntegracao.MinSize = New System.Drawing.Size(206, 40)
        Me.lciFormasRecebimentoIntegracao.Name = "lciFormasRecebimentoIntegracao"
        Me.lciFormasRecebimentoIntegracao.Size = New System.Drawing.Size(313, 424)
        Me.lciFormasRecebimentoIntegracao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFormasRecebimentoIntegracao.Text = "Formas Recebimento Sistema"
        Me.lciFormasRecebimentoIntegracao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFormasRecebimentoIntegracao.TextSize = New System.Drawing.Size(202, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.grdControlFormasRecebimentoVinculadas
        Me.LayoutControlItem3.Location = New System.Drawing.Point(626, 42)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(206, 40)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(314, 424)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Formas Recebimento Gateway Vinculadas"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(202, 13)
        '
        'lciGrdFormasRecebimentoDisponiveis
        '
        Me.lciGrdFormasRecebimentoDisponiveis.Control = Me.grdControlFormasRecebimentoDisponiveis
        Me.lciGrdFormasRecebimentoDisponiveis.Location = New System.Drawing.Point(313, 84)
        Me.lciGrdFormasRecebimentoDisponiveis.MinSize = New System.Drawing.Size(206, 40)
        Me.lciGrdFormasRecebimentoDisponiveis.Name = "lciGrdFormasRecebimentoDisponiveis"
        Me.lciGrdFormasRecebimentoDisponiveis.Size = New System.Drawing.Size(313, 382)
        Me.lciGrdFormasRecebimentoDisponiveis.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrdFormasRecebimentoDisponiveis.Text = "Formas Recebimento Gateway Disponíveis"
        Me.lciGrdFormasRecebimentoDisponiveis.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdFormasRecebimentoDisponiveis.TextSize = New System.Drawing.Size(202, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cmbGateway
        Me.LayoutControlItem2.Location = New System.Drawing.Point(313, 42)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(313, 42)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Gateway"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(202, 13)
        '
        'lcGrpBase
        '
        Me.lcGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBase.GroupBordersVisible = False
        Me.lcGrpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.lcGrpBase.Name = "Root"
        Me.lcGrpBase.Size = New System.Drawing.Size(1008, 557)
        Me.lcGrpBase.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup1
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(988, 537)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTabPanelHistorico})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(964, 513)
        '
        'lciTabPanelHistorico
        '
        Me.lciTabPanelHistorico.Control = Me.tabPnlCadastroFormasRecebimento
        Me.lciTabPanelHistorico.Location = New System.Drawing.Point(0, 0)
        Me.lciTabPanelHistorico.MinSize = New System.Drawing.Size(104, 24)
        Me.lciTabPanelHistorico.Name = "lciTabPanelHistorico"
        Me.lciTabPanelHistorico.Size = New System.Drawing.Size(964, 513)
        Me.lciTabPanelHistorico.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTabPanelHistorico.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTabPanelHistorico.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTabPanelHistorico.TextVisible = False
        '
        'frm_cadastro_formas_pagamento
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 661)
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
        Me.Name = "frm_cadastro_formas_pagamento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Formas de recebimento"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pgbFormasRecebimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.tabPnlCadastroFormasRecebimento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPnlCadastroFormasRecebimento.ResumeLayout(False)
        Me.tabHistorcoExcluido.ResumeLayout(False)
        CType(Me.grdControlHistoricoExcluido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlViewHistoricoExcluido, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabFormasDeRecebimento.ResumeLayout(False)
        CType(Me.lcBaseFormasRecebimento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseFormasRecebimento.ResumeLayout(False)
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlOrdenacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlViewOrdenacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTipo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFormasRecebimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFormasRecebimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNaoVisualizar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCadastrarNoEcf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memObservacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCadastrarNoSite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBaseFormasRecebimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtCodigo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtDescricao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbTipo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMemObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkNaoVisualizarPdv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkEcommerce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkCadastrarNoEcf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdFormasRecebimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdOrdenacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabEcommerceIntegracao.ResumeLayout(False)
        CType(Me.lcBaseEcommerceIntegracao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseEcommerceIntegracao.ResumeLayout(False)
        CType(Me.grdControlFormasRecebimentoDisponiveis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFormasRecebimentoDisponiveis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFormasRecebimentoVinculadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFormasRecebimentoVinculadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFormasRecebimentoIntegracao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFormasRecebimentoIntegacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGateway.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkpIntegracao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBaseEcommerceIntegracao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLkpIntegracao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFormasRecebimentoIntegracao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdFormasRecebimentoDisponiveis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTabPanelHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
