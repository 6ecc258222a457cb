<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cadastro_produto_combo_montagem
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_produto_combo_montagem))
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.tlViewColunaTitulo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.pgbEditCombo = New DevExpress.XtraBars.BarEditItem()
        Me.pgbCombo = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.lblStatus = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.grpBtnNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlOrdenacaoCombo = New DevExpress.XtraGrid.GridControl()
        Me.grdViewOrdenacaoCombo = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.cmbCategoria = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.grdControlProdutoVinculado = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutoVinculado = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlProdutoSelecao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutoSelecao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlSubGrupo = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSubGrupo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlGrupo = New DevExpress.XtraGrid.GridControl()
        Me.grdViewGrupo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtQtdMinima = New DevExpress.XtraEditors.TextEdit()
        Me.cmbTitulo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcBaseGrpComboMontagem = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCmbTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbCategoria = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbQtdMinima = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdGrupo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdSubGrupo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdProdutoSelecao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdProdutoVinculado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciOrdenarTitulos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.DragDropEvents1 = New DevExpress.Utils.DragDrop.DragDropEvents(Me.components)
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pgbCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlOrdenacaoCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewOrdenacaoCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutoVinculado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutoVinculado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutoSelecao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutoSelecao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlSubGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSubGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQtdMinima.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTitulo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseGrpComboMontagem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbCategoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbQtdMinima, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdSubGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdProdutoSelecao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdProdutoVinculado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOrdenarTitulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlViewColunaTitulo
        '
        Me.tlViewColunaTitulo.Caption = "Titulo"
        Me.tlViewColunaTitulo.FieldName = "nome_categoria"
        Me.tlViewColunaTitulo.Name = "tlViewColunaTitulo"
        Me.tlViewColunaTitulo.Visible = True
        Me.tlViewColunaTitulo.VisibleIndex = 0
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.lblEmpresa, Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.btnVoltar, Me.pgbEditCombo, Me.lblStatus})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 8
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.pgbCombo})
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
        'lblEmpresa
        '
        Me.lblEmpresa.Id = 1
        Me.lblEmpresa.ImageOptions.Image = CType(resources.GetObject("lblEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.lblEmpresa.ImageOptions.LargeImage = CType(resources.GetObject("lblEmpresa.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btnNovo.Id = 2
        Me.btnNovo.ImageOptions.LargeImage = My.Resources.Resources._new
        Me.btnNovo.Name = "btnNovo"
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Inserir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGravar.Id = 3
        Me.btnGravar.ImageOptions.LargeImage = My.Resources.Resources.save
        Me.btnGravar.Name = "btnGravar"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        Me.btnExcluir.Id = 4
        Me.btnExcluir.ImageOptions.LargeImage = My.Resources.Resources.excluir
        Me.btnExcluir.Name = "btnExcluir"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Id = 5
        Me.btnVoltar.ImageOptions.LargeImage = My.Resources.Resources.voltar
        Me.btnVoltar.Name = "btnVoltar"
        '
        'pgbEditCombo
        '
        Me.pgbEditCombo.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.pgbEditCombo.Edit = Me.pgbCombo
        Me.pgbEditCombo.Id = 6
        Me.pgbEditCombo.Name = "pgbEditCombo"
        Me.pgbEditCombo.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'pgbCombo
        '
        Me.pgbCombo.Name = "pgbCombo"
        '
        'lblStatus
        '
        Me.lblStatus.Caption = "Aguarde realizando operação..."
        Me.lblStatus.Id = 7
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.grpBtnNovo, Me.grpBtnGravar, Me.RibbonPageGroup1, Me.grpBtnVoltar})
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
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnExcluir)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'grpBtnVoltar
        '
        Me.grpBtnVoltar.AllowTextClipping = False
        Me.grpBtnVoltar.ItemLinks.Add(Me.btnVoltar)
        Me.grpBtnVoltar.Name = "grpBtnVoltar"
        Me.grpBtnVoltar.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.pgbEditCombo)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblStatus)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 634)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 27)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.grdControlOrdenacaoCombo)
        Me.lcBase.Controls.Add(Me.cmbCategoria)
        Me.lcBase.Controls.Add(Me.grdControlProdutoVinculado)
        Me.lcBase.Controls.Add(Me.grdControlProdutoSelecao)
        Me.lcBase.Controls.Add(Me.grdControlSubGrupo)
        Me.lcBase.Controls.Add(Me.grdControlGrupo)
        Me.lcBase.Controls.Add(Me.txtQtdMinima)
        Me.lcBase.Controls.Add(Me.cmbTitulo)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 77)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(388, 158, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcBaseGrpComboMontagem
        Me.lcBase.Size = New System.Drawing.Size(1008, 557)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'grdControlOrdenacaoCombo
        '
        Me.grdControlOrdenacaoCombo.Location = New System.Drawing.Point(24, 382)
        Me.grdControlOrdenacaoCombo.MainView = Me.grdViewOrdenacaoCombo
        Me.grdControlOrdenacaoCombo.MenuManager = Me.RibbonControl1
        Me.grdControlOrdenacaoCombo.Name = "grdControlOrdenacaoCombo"
        Me.grdControlOrdenacaoCombo.Size = New System.Drawing.Size(960, 151)
        Me.grdControlOrdenacaoCombo.TabIndex = 7
        Me.grdControlOrdenacaoCombo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewOrdenacaoCombo})
        '
        'grdViewOrdenacaoCombo
        '
        Me.grdViewOrdenacaoCombo.Appearance.EmptySpace.BackColor = System.Drawing.Color.White
        Me.grdViewOrdenacaoCombo.Appearance.EmptySpace.Options.UseBackColor = True
        Me.grdViewOrdenacaoCombo.Appearance.ItemNormal.Options.UseTextOptions = True
        Me.grdViewOrdenacaoCombo.Appearance.ItemNormal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdViewOrdenacaoCombo.Appearance.ItemNormal.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.grdViewOrdenacaoCombo.Appearance.ItemNormal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.grdViewOrdenacaoCombo.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.tlViewColunaTitulo})
        Me.grdViewOrdenacaoCombo.GridControl = Me.grdControlOrdenacaoCombo
        Me.grdViewOrdenacaoCombo.Name = "grdViewOrdenacaoCombo"
        Me.grdViewOrdenacaoCombo.OptionsTiles.ItemSize = New System.Drawing.Size(100, 80)
        Me.grdViewOrdenacaoCombo.TileColumns.Add(TableColumnDefinition1)
        Me.grdViewOrdenacaoCombo.TileRows.Add(TableRowDefinition1)
        TileViewItemElement1.Appearance.Normal.Options.UseTextOptions = True
        TileViewItemElement1.Appearance.Normal.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        TileViewItemElement1.Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        TileViewItemElement1.Column = Me.tlViewColunaTitulo
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.StretchHorizontal = True
        TileViewItemElement1.StretchVertical = True
        TileViewItemElement1.Text = "tlViewColunaTitulo"
        Me.grdViewOrdenacaoCombo.TileTemplate.Add(TileViewItemElement1)
        '
        'cmbCategoria
        '
        Me.cmbCategoria.EnterMoveNextControl = True
        Me.cmbCategoria.Location = New System.Drawing.Point(345, 40)
        Me.cmbCategoria.MenuManager = Me.RibbonControl1
        Me.cmbCategoria.Name = "cmbCategoria"
        Me.cmbCategoria.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbCategoria.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCategoria.Size = New System.Drawing.Size(552, 20)
        Me.cmbCategoria.TabIndex = 1
        '
        'grdControlProdutoVinculado
        '
        Me.grdControlProdutoVinculado.Location = New System.Drawing.Point(747, 80)
        Me.grdControlProdutoVinculado.MainView = Me.grdViewProdutoVinculado
        Me.grdControlProdutoVinculado.MenuManager = Me.RibbonControl1
        Me.grdControlProdutoVinculado.Name = "grdControlProdutoVinculado"
        Me.grdControlProdutoVinculado.Size = New System.Drawing.Size(237, 282)
        Me.grdControlProdutoVinculado.TabIndex = 6
        Me.grdControlProdutoVinculado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutoVinculado})
        '
        'grdViewProdutoVinculado
        '
        Me.BehaviorManager1.SetBehaviors(Me.grdViewProdutoVinculado, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.DragDrop.DragDropBehavior.Create(GetType(DevExpress.XtraGrid.Extensions.ColumnViewDragDropSource), True, True, True, True, Me.DragDropEvents1)})
        Me.grdViewProdutoVinculado.GridControl = Me.grdControlProdutoVinculado
        Me.grdViewProdutoVinculado.Name = "grdViewProdutoVinculado"
        '
        'grdControlProdutoSelecao
        '
        Me.grdControlProdutoSelecao.Location = New System.Drawing.Point(506, 80)
        Me.grdControlProdutoSelecao.MainView = Me.grdViewProdutoSelecao
        Me.grdControlProdutoSelecao.MenuManager = Me.RibbonControl1
        Me.grdControlProdutoSelecao.Name = "grdControlProdutoSelecao"
        Me.grdControlProdutoSelecao.Size = New System.Drawing.Size(237, 282)
        Me.grdControlProdutoSelecao.TabIndex = 5
        Me.grdControlProdutoSelecao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutoSelecao})
        '
        'grdViewProdutoSelecao
        '
        Me.grdViewProdutoSelecao.GridControl = Me.grdControlProdutoSelecao
        Me.grdViewProdutoSelecao.Name = "grdViewProdutoSelecao"
        '
        'grdControlSubGrupo
        '
        Me.grdControlSubGrupo.Location = New System.Drawing.Point(265, 80)
        Me.grdControlSubGrupo.MainView = Me.grdViewSubGrupo
        Me.grdControlSubGrupo.MenuManager = Me.RibbonControl1
        Me.grdControlSubGrupo.Name = "grdControlSubGrupo"
        Me.grdControlSubGrupo.Size = New System.Drawing.Size(237, 282)
        Me.grdControlSubGrupo.TabIndex = 4
        Me.grdControlSubGrupo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSubGrupo})
        '
        'grdViewSubGrupo
        '
        Me.grdViewSubGrupo.GridControl = Me.grdControlSubGrupo
        Me.grdViewSubGrupo.Name = "grdViewSubGrupo"
        '
        'grdControlGrupo
        '
        Me.grdControlGrupo.Location = New System.Drawing.Point(24, 80)
        Me.grdControlGrupo.MainView = Me.grdViewGrupo
        Me.grdControlGrupo.MenuManager = Me.RibbonControl1
        Me.grdControlGrupo.Name = "grdControlGrupo"
        Me.grdControlGrupo.Size = New System.Drawing.Size(237, 282)
        Me.grdControlGrupo.TabIndex = 3
        Me.grdControlGrupo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewGrupo})
        '
        'grdViewGrupo
        '
        Me.grdViewGrupo.GridControl = Me.grdControlGrupo
        Me.grdViewGrupo.Name = "grdViewGrupo"
        '
        'txtQtdMinima
        '
        Me.txtQtdMinima.EnterMoveNextControl = True
        Me.txtQtdMinima.Location = New System.Drawing.Point(901, 40)
        Me.txtQtdMinima.MenuManager = Me.RibbonControl1
        Me.txtQtdMinima.Name = "txtQtdMinima"
        Me.txtQtdMinima.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQtdMinima.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQtdMinima.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQtdMinima.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQtdMinima.Size = New System.Drawing.Size(83, 20)
        Me.txtQtdMinima.TabIndex = 2
        '
        'cmbTitulo
        '
        Me.cmbTitulo.EnterMoveNextControl = True
        Me.cmbTitulo.Location = New System.Drawing.Point(24, 40)
        Me.cmbTitulo.MenuManager = Me.RibbonControl1
        Me.cmbTitulo.Name = "cmbTitulo"
        Me.cmbTitulo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbTitulo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbTitulo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTitulo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cmbTitulo.Size = New System.Drawing.Size(317, 20)
        Me.cmbTitulo.TabIndex = 0
        '
        'lcBaseGrpComboMontagem
        '
        Me.lcBaseGrpComboMontagem.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcBaseGrpComboMontagem.GroupBordersVisible = False
        Me.lcBaseGrpComboMontagem.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.lcBaseGrpComboMontagem.Name = "Root"
        Me.lcBaseGrpComboMontagem.Size = New System.Drawing.Size(1008, 557)
        Me.lcBaseGrpComboMontagem.TextVisible = False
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
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCmbTitulo, Me.lciGrdGrupo, Me.lciGrdSubGrupo, Me.lciGrdProdutoSelecao, Me.lciGrdProdutoVinculado, Me.lciOrdenarTitulos, Me.lciCmbCategoria, Me.lciCmbQtdMinima})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(964, 513)
        '
        'lciCmbTitulo
        '
        Me.lciCmbTitulo.Control = Me.cmbTitulo
        Me.lciCmbTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciCmbTitulo.Name = "lciCmbTitulo"
        Me.lciCmbTitulo.Size = New System.Drawing.Size(321, 40)
        Me.lciCmbTitulo.Text = "Grupo"
        Me.lciCmbTitulo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbTitulo.TextSize = New System.Drawing.Size(183, 13)
        '
        'lciCmbCategoria
        '
        Me.lciCmbCategoria.Control = Me.cmbCategoria
        Me.lciCmbCategoria.Location = New System.Drawing.Point(321, 0)
        Me.lciCmbCategoria.Name = "lciCmbCategoria"
        Me.lciCmbCategoria.Size = New System.Drawing.Size(556, 40)
        Me.lciCmbCategoria.Text = "Título"
        Me.lciCmbCategoria.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbCategoria.TextSize = New System.Drawing.Size(183, 13)
        '
        'lciCmbQtdMinima
        '
        Me.lciCmbQtdMinima.Control = Me.txtQtdMinima
        Me.lciCmbQtdMinima.Location = New System.Drawing.Point(877, 0)
        Me.lciCmbQtdMinima.MaxSize = New System.Drawing.Size(87, 40)
        Me.lciCmbQtdMinima.MinSize = New System.Drawing.Size(87, 40)
        Me.lciCmbQtdMinima.Name = "lciCmbQtdMinima"
        Me.lciCmbQtdMinima.Size = New System.Drawing.Size(87, 40)
        Me.lciCmbQtdMinima.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbQtdMinima.Text = "Qtd Mínima"
        Me.lciCmbQtdMinima.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbQtdMinima.TextSize = New System.Drawing.Size(183, 13)
        '
        'lciGrdGrupo
        '
        Me.lciGrdGrupo.Control = Me.grdControlGrupo
        Me.lciGrdGrupo.Location = New System.Drawing.Point(0, 40)
        Me.lciGrdGrupo.Name = "lciGrdGrupo"
        Me.lciGrdGrupo.Size = New System.Drawing.Size(241, 302)
        Me.lciGrdGrupo.Text = "Grupo"
        Me.lciGrdGrupo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdGrupo.TextSize = New System.Drawing.Size(183, 13)
        '
        'lciGrdSubGrupo
        '
        Me.lciGrdSubGrupo.Control = Me.grdControlSubGrupo
        Me.lciGrdSubGrupo.Location = New System.Drawing.Point(241, 40)
        Me.lciGrdSubGrupo.Name = "lciGrdSubGrupo"
        Me.lciGrdSubGrupo.Size = New System.Drawing.Size(241, 302)
        Me.lciGrdSubGrupo.Text = "Subgrupo"
        Me.lciGrdSubGrupo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdSubGrupo.TextSize = New System.Drawing.Size(183, 13)
        '
        'lciGrdProdutoSelecao
        '
        Me.lciGrdProdutoSelecao.Control = Me.grdControlProdutoSelecao
        Me.lciGrdProdutoSelecao.Location = New System.Drawing.Point(482, 40)
        Me.lciGrdProdutoSelecao.Name = "lciGrdProdutoSelecao"
        Me.lciGrdProdutoSelecao.Size = New System.Drawing.Size(241, 302)
        Me.lciGrdProdutoSelecao.Text = "Produtos seleção"
        Me.lciGrdProdutoSelecao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdProdutoSelecao.TextSize = New System.Drawing.Size(183, 13)
        '
        'lciGrdProdutoVinculado
        '
        Me.lciGrdProdutoVinculado.Control = Me.grdControlProdutoVinculado
        Me.lciGrdProdutoVinculado.Location = New System.Drawing.Point(723, 40)
        Me.lciGrdProdutoVinculado.Name = "lciGrdProdutoVinculado"
        Me.lciGrdProdutoVinculado.Size = New System.Drawing.Size(241, 302)
        Me.lciGrdProdutoVinculado.Text = "Produtos vinculados (Delete = Excluir)"
        Me.lciGrdProdutoVinculado.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdProdutoVinculado.TextSize = New System.Drawing.Size(183, 13)
        '
        'lciOrdenarTitulos
        '
        Me.lciOrdenarTitulos.Control = Me.grdControlOrdenacaoCombo
        Me.lciOrdenarTitulos.Location = New System.Drawing.Point(0, 342)
        Me.lciOrdenarTitulos.Name = "lciOrdenarTitulos"
        Me.lciOrdenarTitulos.Size = New System.Drawing.Size(964, 171)
        Me.lciOrdenarTitulos.Text = "Arraste para ordenar os Títulos"
        Me.lciOrdenarTitulos.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciOrdenarTitulos.TextSize = New System.Drawing.Size(183, 13)
        '
        'frm_cadastro_produto_combo_montagem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 661)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_cadastro_produto_combo_montagem"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Combo Montagem"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pgbCombo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlOrdenacaoCombo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewOrdenacaoCombo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutoVinculado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutoVinculado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutoSelecao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutoSelecao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlSubGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSubGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQtdMinima.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTitulo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseGrpComboMontagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbCategoria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbQtdMinima, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdSubGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdProdutoSelecao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdProdutoVinculado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOrdenarTitulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents grpBtnNovo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcBaseGrpComboMontagem As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtQtdMinima As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbTitulo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents grdControlProdutoVinculado As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutoVinculado As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlProdutoSelecao As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutoSelecao As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlSubGrupo As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewSubGrupo As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlGrupo As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewGrupo As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnGravar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents pgbEditCombo As DevExpress.XtraBars.BarEditItem
    Friend WithEvents pgbCombo As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents lblStatus As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents cmbCategoria As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents grdControlOrdenacaoCombo As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewOrdenacaoCombo As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents tlViewColunaTitulo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciCmbTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCmbCategoria As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCmbQtdMinima As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdGrupo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdSubGrupo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdProdutoSelecao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdProdutoVinculado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciOrdenarTitulos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents DragDropEvents1 As DevExpress.Utils.DragDrop.DragDropEvents
End Class
