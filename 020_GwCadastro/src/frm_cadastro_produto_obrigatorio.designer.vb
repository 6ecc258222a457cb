<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cadastro_produto_obrigatorio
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_produto_obrigatorio))
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.Columntitulo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.pgBarControlObrigatorios = New DevExpress.XtraBars.BarEditItem()
        Me.pgbObrigatorios = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.lblOperacao = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.grpBtnNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnExcluir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBaseObrigatorios = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlTituloOrdenacao = New DevExpress.XtraGrid.GridControl()
        Me.tlvTituloOrdenacao = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.cmbTitulo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbGrupo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.grdControlProdutoVinculado = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutoVinculado = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlProdutoSelecao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutoSelecao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlSubgrupoObrigatorio = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSubgrupoObrigatorio = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlGrupoObrigatorio = New DevExpress.XtraGrid.GridControl()
        Me.grdViewGrupoObrigatorio = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lcBaseGrpObrigatorios = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCmbGrupo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdGrupoObrigatorio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdSubgrupoObrigatorio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdProdutoSelecao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdProdutoVinculado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager()
        Me.DragDropEvents1 = New DevExpress.Utils.DragDrop.DragDropEvents()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pgbObrigatorios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseObrigatorios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseObrigatorios.SuspendLayout()
        CType(Me.grdControlTituloOrdenacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlvTituloOrdenacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTitulo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutoVinculado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutoVinculado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutoSelecao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutoSelecao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlSubgrupoObrigatorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSubgrupoObrigatorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlGrupoObrigatorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewGrupoObrigatorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseGrpObrigatorios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdGrupoObrigatorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdSubgrupoObrigatorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdProdutoSelecao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdProdutoVinculado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Columntitulo
        '
        Me.Columntitulo.Caption = "Título"
        Me.Columntitulo.FieldName = "titulo"
        Me.Columntitulo.Name = "Columntitulo"
        Me.Columntitulo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Columntitulo.Visible = True
        Me.Columntitulo.VisibleIndex = 0
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.btnVoltar, Me.lblEmpresa, Me.pgBarControlObrigatorios, Me.lblOperacao})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 10
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.pgbObrigatorios})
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
        Me.btnGravar.Id = 4
        Me.btnGravar.ImageOptions.LargeImage = My.Resources.Resources.save
        Me.btnGravar.Name = "btnGravar"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        Me.btnExcluir.Id = 5
        Me.btnExcluir.ImageOptions.LargeImage = My.Resources.Resources.excluir
        Me.btnExcluir.Name = "btnExcluir"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Id = 6
        Me.btnVoltar.ImageOptions.LargeImage = My.Resources.Resources.voltar
        Me.btnVoltar.Name = "btnVoltar"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Id = 7
        Me.lblEmpresa.ImageOptions.Image = CType(resources.GetObject("lblEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.lblEmpresa.ImageOptions.LargeImage = CType(resources.GetObject("lblEmpresa.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        '
        'pgBarControlObrigatorios
        '
        Me.pgBarControlObrigatorios.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.pgBarControlObrigatorios.Edit = Me.pgbObrigatorios
        Me.pgBarControlObrigatorios.Id = 8
        Me.pgBarControlObrigatorios.Name = "pgBarControlObrigatorios"
        Me.pgBarControlObrigatorios.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'pgbObrigatorios
        '
        Me.pgbObrigatorios.Name = "pgbObrigatorios"
        '
        'lblOperacao
        '
        Me.lblOperacao.Caption = "Aguarde realizando operação..."
        Me.lblOperacao.Id = 9
        Me.lblOperacao.Name = "lblOperacao"
        Me.lblOperacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.grpBtnNovo, Me.grpBtnGravar, Me.grpBtnExcluir, Me.grpBtnVoltar})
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
        Me.RibbonStatusBar1.ItemLinks.Add(Me.pgBarControlObrigatorios)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblOperacao)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 636)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'lcBaseObrigatorios
        '
        Me.lcBaseObrigatorios.AllowCustomization = False
        Me.lcBaseObrigatorios.Controls.Add(Me.grdControlTituloOrdenacao)
        Me.lcBaseObrigatorios.Controls.Add(Me.cmbTitulo)
        Me.lcBaseObrigatorios.Controls.Add(Me.cmbGrupo)
        Me.lcBaseObrigatorios.Controls.Add(Me.grdControlProdutoVinculado)
        Me.lcBaseObrigatorios.Controls.Add(Me.grdControlProdutoSelecao)
        Me.lcBaseObrigatorios.Controls.Add(Me.grdControlSubgrupoObrigatorio)
        Me.lcBaseObrigatorios.Controls.Add(Me.grdControlGrupoObrigatorio)
        Me.lcBaseObrigatorios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseObrigatorios.Location = New System.Drawing.Point(0, 77)
        Me.lcBaseObrigatorios.Name = "lcBaseObrigatorios"
        Me.lcBaseObrigatorios.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(685, 136, 650, 400))
        Me.lcBaseObrigatorios.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseObrigatorios.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseObrigatorios.Root = Me.lcBaseGrpObrigatorios
        Me.lcBaseObrigatorios.Size = New System.Drawing.Size(1008, 559)
        Me.lcBaseObrigatorios.TabIndex = 2
        Me.lcBaseObrigatorios.Text = "LayoutControl1"
        '
        'grdControlTituloOrdenacao
        '
        Me.grdControlTituloOrdenacao.Location = New System.Drawing.Point(24, 383)
        Me.grdControlTituloOrdenacao.MainView = Me.tlvTituloOrdenacao
        Me.grdControlTituloOrdenacao.MenuManager = Me.RibbonControl1
        Me.grdControlTituloOrdenacao.Name = "grdControlTituloOrdenacao"
        Me.grdControlTituloOrdenacao.Size = New System.Drawing.Size(960, 152)
        Me.grdControlTituloOrdenacao.TabIndex = 6
        Me.grdControlTituloOrdenacao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tlvTituloOrdenacao})
        '
        'tlvTituloOrdenacao
        '
        Me.tlvTituloOrdenacao.Appearance.EmptySpace.BackColor = System.Drawing.Color.White
        Me.tlvTituloOrdenacao.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tlvTituloOrdenacao.Appearance.ItemNormal.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.tlvTituloOrdenacao.Appearance.ItemNormal.ForeColor = System.Drawing.Color.White
        Me.tlvTituloOrdenacao.Appearance.ItemNormal.Options.UseBackColor = True
        Me.tlvTituloOrdenacao.Appearance.ItemNormal.Options.UseForeColor = True
        Me.tlvTituloOrdenacao.Appearance.ItemNormal.Options.UseTextOptions = True
        Me.tlvTituloOrdenacao.Appearance.ItemNormal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.tlvTituloOrdenacao.Appearance.ItemNormal.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.tlvTituloOrdenacao.Appearance.ItemNormal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tlvTituloOrdenacao.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Columntitulo})
        Me.tlvTituloOrdenacao.GridControl = Me.grdControlTituloOrdenacao
        Me.tlvTituloOrdenacao.Name = "tlvTituloOrdenacao"
        Me.tlvTituloOrdenacao.OptionsTiles.ItemSize = New System.Drawing.Size(100, 80)
        Me.tlvTituloOrdenacao.TileColumns.Add(TableColumnDefinition1)
        Me.tlvTituloOrdenacao.TileRows.Add(TableRowDefinition2)
        TileViewItemElement1.Column = Me.Columntitulo
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.StretchHorizontal = True
        TileViewItemElement1.StretchVertical = True
        TileViewItemElement1.Text = "titulo"
        Me.tlvTituloOrdenacao.TileTemplate.Add(TileViewItemElement1)
        '
        'cmbTitulo
        '
        Me.cmbTitulo.EnterMoveNextControl = True
        Me.cmbTitulo.Location = New System.Drawing.Point(506, 40)
        Me.cmbTitulo.MenuManager = Me.RibbonControl1
        Me.cmbTitulo.Name = "cmbTitulo"
        Me.cmbTitulo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbTitulo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbTitulo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTitulo.Size = New System.Drawing.Size(478, 20)
        Me.cmbTitulo.TabIndex = 1
        '
        'cmbGrupo
        '
        Me.cmbGrupo.EnterMoveNextControl = True
        Me.cmbGrupo.Location = New System.Drawing.Point(24, 40)
        Me.cmbGrupo.MenuManager = Me.RibbonControl1
        Me.cmbGrupo.Name = "cmbGrupo"
        Me.cmbGrupo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbGrupo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbGrupo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGrupo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cmbGrupo.Size = New System.Drawing.Size(478, 20)
        Me.cmbGrupo.TabIndex = 0
        '
        'grdControlProdutoVinculado
        '
        Me.grdControlProdutoVinculado.Location = New System.Drawing.Point(747, 80)
        Me.grdControlProdutoVinculado.MainView = Me.grdViewProdutoVinculado
        Me.grdControlProdutoVinculado.MenuManager = Me.RibbonControl1
        Me.grdControlProdutoVinculado.Name = "grdControlProdutoVinculado"
        Me.grdControlProdutoVinculado.Size = New System.Drawing.Size(237, 283)
        Me.grdControlProdutoVinculado.TabIndex = 5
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
        Me.grdControlProdutoSelecao.Size = New System.Drawing.Size(237, 283)
        Me.grdControlProdutoSelecao.TabIndex = 4
        Me.grdControlProdutoSelecao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutoSelecao})
        '
        'grdViewProdutoSelecao
        '
        Me.grdViewProdutoSelecao.GridControl = Me.grdControlProdutoSelecao
        Me.grdViewProdutoSelecao.Name = "grdViewProdutoSelecao"
        '
        'grdControlSubgrupoObrigatorio
        '
        Me.grdControlSubgrupoObrigatorio.Location = New System.Drawing.Point(265, 80)
        Me.grdControlSubgrupoObrigatorio.MainView = Me.grdViewSubgrupoObrigatorio
        Me.grdControlSubgrupoObrigatorio.MenuManager = Me.RibbonControl1
        Me.grdControlSubgrupoObrigatorio.Name = "grdControlSubgrupoObrigatorio"
        Me.grdControlSubgrupoObrigatorio.Size = New System.Drawing.Size(237, 283)
        Me.grdControlSubgrupoObrigatorio.TabIndex = 3
        Me.grdControlSubgrupoObrigatorio.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSubgrupoObrigatorio})
        '
        'grdViewSubgrupoObrigatorio
        '
        Me.grdViewSubgrupoObrigatorio.GridControl = Me.grdControlSubgrupoObrigatorio
        Me.grdViewSubgrupoObrigatorio.Name = "grdViewSubgrupoObrigatorio"
        '
        'grdControlGrupoObrigatorio
        '
        Me.grdControlGrupoObrigatorio.Location = New System.Drawing.Point(24, 80)
        Me.grdControlGrupoObrigatorio.MainView = Me.grdViewGrupoObrigatorio
        Me.grdControlGrupoObrigatorio.MenuManager = Me.RibbonControl1
        Me.grdControlGrupoObrigatorio.Name = "grdControlGrupoObrigatorio"
        Me.grdControlGrupoObrigatorio.Size = New System.Drawing.Size(237, 283)
        Me.grdControlGrupoObrigatorio.TabIndex = 2
        Me.grdControlGrupoObrigatorio.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewGrupoObrigatorio})
        '
        'grdViewGrupoObrigatorio
        '
        Me.grdViewGrupoObrigatorio.GridControl = Me.grdControlGrupoObrigatorio
        Me.grdViewGrupoObrigatorio.Name = "grdViewGrupoObrigatorio"
        '
        'lcBaseGrpObrigatorios
        '
        Me.lcBaseGrpObrigatorios.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcBaseGrpObrigatorios.GroupBordersVisible = False
        Me.lcBaseGrpObrigatorios.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.lcBaseGrpObrigatorios.Name = "Root"
        Me.lcBaseGrpObrigatorios.Size = New System.Drawing.Size(1008, 559)
        Me.lcBaseGrpObrigatorios.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup1
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(988, 539)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCmbGrupo, Me.lciGrdGrupoObrigatorio, Me.lciGrdSubgrupoObrigatorio, Me.lciGrdProdutoSelecao, Me.lciGrdProdutoVinculado, Me.LayoutControlItem1, Me.lciCmbTitulo})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(964, 515)
        '
        'lciCmbGrupo
        '
        Me.lciCmbGrupo.Control = Me.cmbGrupo
        Me.lciCmbGrupo.Location = New System.Drawing.Point(0, 0)
        Me.lciCmbGrupo.Name = "lciCmbGrupo"
        Me.lciCmbGrupo.Size = New System.Drawing.Size(482, 40)
        Me.lciCmbGrupo.Text = "Grupo"
        Me.lciCmbGrupo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbGrupo.TextSize = New System.Drawing.Size(183, 13)
        '
        'lciGrdGrupoObrigatorio
        '
        Me.lciGrdGrupoObrigatorio.Control = Me.grdControlGrupoObrigatorio
        Me.lciGrdGrupoObrigatorio.Location = New System.Drawing.Point(0, 40)
        Me.lciGrdGrupoObrigatorio.Name = "lciGrdGrupoObrigatorio"
        Me.lciGrdGrupoObrigatorio.Size = New System.Drawing.Size(241, 303)
        Me.lciGrdGrupoObrigatorio.Text = "Grupo"
        Me.lciGrdGrupoObrigatorio.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdGrupoObrigatorio.TextSize = New System.Drawing.Size(183, 13)
        '
        'lciGrdSubgrupoObrigatorio
        '
        Me.lciGrdSubgrupoObrigatorio.Control = Me.grdControlSubgrupoObrigatorio
        Me.lciGrdSubgrupoObrigatorio.Location = New System.Drawing.Point(241, 40)
        Me.lciGrdSubgrupoObrigatorio.Name = "lciGrdSubgrupoObrigatorio"
        Me.lciGrdSubgrupoObrigatorio.Size = New System.Drawing.Size(241, 303)
        Me.lciGrdSubgrupoObrigatorio.Text = "SubGrupo"
        Me.lciGrdSubgrupoObrigatorio.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdSubgrupoObrigatorio.TextSize = New System.Drawing.Size(183, 13)
        '
        'lciGrdProdutoSelecao
        '
        Me.lciGrdProdutoSelecao.Control = Me.grdControlProdutoSelecao
        Me.lciGrdProdutoSelecao.Location = New System.Drawing.Point(482, 40)
        Me.lciGrdProdutoSelecao.Name = "lciGrdProdutoSelecao"
        Me.lciGrdProdutoSelecao.Size = New System.Drawing.Size(241, 303)
        Me.lciGrdProdutoSelecao.Text = "Seleção de produtos"
        Me.lciGrdProdutoSelecao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdProdutoSelecao.TextSize = New System.Drawing.Size(183, 13)
        '
        'lciGrdProdutoVinculado
        '
        Me.lciGrdProdutoVinculado.Control = Me.grdControlProdutoVinculado
        Me.lciGrdProdutoVinculado.Location = New System.Drawing.Point(723, 40)
        Me.lciGrdProdutoVinculado.Name = "lciGrdProdutoVinculado"
        Me.lciGrdProdutoVinculado.Size = New System.Drawing.Size(241, 303)
        Me.lciGrdProdutoVinculado.Text = "Produtos vinculados (Delete = Excluir)"
        Me.lciGrdProdutoVinculado.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdProdutoVinculado.TextSize = New System.Drawing.Size(183, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlTituloOrdenacao
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 343)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(964, 172)
        Me.LayoutControlItem1.Text = "Arraste para ordenar os Títulos"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(183, 13)
        '
        'lciCmbTitulo
        '
        Me.lciCmbTitulo.Control = Me.cmbTitulo
        Me.lciCmbTitulo.Location = New System.Drawing.Point(482, 0)
        Me.lciCmbTitulo.Name = "lciCmbTitulo"
        Me.lciCmbTitulo.Size = New System.Drawing.Size(482, 40)
        Me.lciCmbTitulo.Text = "Título"
        Me.lciCmbTitulo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbTitulo.TextSize = New System.Drawing.Size(183, 13)
        '
        'frm_cadastro_produto_obrigatorio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 661)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBaseObrigatorios)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_cadastro_produto_obrigatorio"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Montagem de Obrigatórios"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pgbObrigatorios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseObrigatorios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseObrigatorios.ResumeLayout(False)
        CType(Me.grdControlTituloOrdenacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlvTituloOrdenacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTitulo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutoVinculado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutoVinculado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutoSelecao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutoSelecao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlSubgrupoObrigatorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSubgrupoObrigatorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlGrupoObrigatorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewGrupoObrigatorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseGrpObrigatorios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdGrupoObrigatorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdSubgrupoObrigatorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdProdutoSelecao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdProdutoVinculado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents grpBtnNovo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnGravar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lcBaseObrigatorios As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcBaseGrpObrigatorios As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents cmbGrupo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents grdControlProdutoVinculado As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutoVinculado As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlProdutoSelecao As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutoSelecao As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlSubgrupoObrigatorio As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewSubgrupoObrigatorio As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlGrupoObrigatorio As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewGrupoObrigatorio As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmbTitulo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnExcluir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grpBtnVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents pgBarControlObrigatorios As DevExpress.XtraBars.BarEditItem
    Friend WithEvents pgbObrigatorios As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents lblOperacao As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciCmbGrupo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCmbTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdGrupoObrigatorio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdSubgrupoObrigatorio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdProdutoSelecao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdProdutoVinculado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlTituloOrdenacao As DevExpress.XtraGrid.GridControl
    Friend WithEvents tlvTituloOrdenacao As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Columntitulo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents DragDropEvents1 As DevExpress.Utils.DragDrop.DragDropEvents
End Class
