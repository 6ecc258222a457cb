<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cadastro_produto_pizza_montagem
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

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_produto_pizza_montagem))
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.ColumnTlvOrdemTitulo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.pgbEditPizzaMontagem = New DevExpress.XtraBars.BarEditItem()
        Me.pgbPizzaMontagem = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.lblStatusOperacao = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.grpBtnNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnexcluir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBasePizzaMontagem = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlOrdemTitulo = New DevExpress.XtraGrid.GridControl()
        Me.tlvOrdemTitulo = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.grdControlProdutoSelecao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutoSelecao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlGrupo = New DevExpress.XtraGrid.GridControl()
        Me.grdViewGrupo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlProdutoVinculado = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutoVinculado = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlSubgrupo = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSubGrupo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtQtdMaxima = New DevExpress.XtraEditors.TextEdit()
        Me.cmbTitulo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcBaseGrpPizzaMontagem = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCmbTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtQtdMaxima = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtGrupo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdSubGrupo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdProdutosSelecao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdProdutosVinculados = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.DragDropEvents1 = New DevExpress.Utils.DragDrop.DragDropEvents(Me.components)
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pgbPizzaMontagem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBasePizzaMontagem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBasePizzaMontagem.SuspendLayout()
        CType(Me.grdControlOrdemTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlvOrdemTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutoSelecao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutoSelecao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutoVinculado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutoVinculado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlSubgrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSubGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQtdMaxima.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTitulo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseGrpPizzaMontagem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtQtdMaxima, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdSubGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdProdutosSelecao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdProdutosVinculados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ColumnTlvOrdemTitulo
        '
        Me.ColumnTlvOrdemTitulo.Caption = "Título"
        Me.ColumnTlvOrdemTitulo.FieldName = "titulo"
        Me.ColumnTlvOrdemTitulo.Name = "ColumnTlvOrdemTitulo"
        Me.ColumnTlvOrdemTitulo.Visible = True
        Me.ColumnTlvOrdemTitulo.VisibleIndex = 0
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.btnVoltar, Me.lblEmpresa, Me.pgbEditPizzaMontagem, Me.lblStatusOperacao})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 8
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.pgbPizzaMontagem})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Hide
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
        'lblEmpresa
        '
        Me.lblEmpresa.Id = 5
        Me.lblEmpresa.ImageOptions.Image = CType(resources.GetObject("lblEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.lblEmpresa.ImageOptions.LargeImage = CType(resources.GetObject("lblEmpresa.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        '
        'pgbEditPizzaMontagem
        '
        Me.pgbEditPizzaMontagem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.pgbEditPizzaMontagem.Edit = Me.pgbPizzaMontagem
        Me.pgbEditPizzaMontagem.Id = 6
        Me.pgbEditPizzaMontagem.Name = "pgbEditPizzaMontagem"
        Me.pgbEditPizzaMontagem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'pgbPizzaMontagem
        '
        Me.pgbPizzaMontagem.Name = "pgbPizzaMontagem"
        '
        'lblStatusOperacao
        '
        Me.lblStatusOperacao.Caption = "Agurade realizando operação..."
        Me.lblStatusOperacao.Id = 7
        Me.lblStatusOperacao.Name = "lblStatusOperacao"
        Me.lblStatusOperacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.grpBtnNovo, Me.grpBtnGravar, Me.grpBtnexcluir, Me.grpBtnVoltar})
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
        'grpBtnexcluir
        '
        Me.grpBtnexcluir.AllowTextClipping = False
        Me.grpBtnexcluir.ItemLinks.Add(Me.btnExcluir)
        Me.grpBtnexcluir.Name = "grpBtnexcluir"
        Me.grpBtnexcluir.ShowCaptionButton = False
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
        Me.RibbonStatusBar1.ItemLinks.Add(Me.pgbEditPizzaMontagem)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblStatusOperacao)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 634)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 27)
        '
        'lcBasePizzaMontagem
        '
        Me.lcBasePizzaMontagem.AllowCustomization = False
        Me.lcBasePizzaMontagem.Controls.Add(Me.grdControlOrdemTitulo)
        Me.lcBasePizzaMontagem.Controls.Add(Me.grdControlProdutoSelecao)
        Me.lcBasePizzaMontagem.Controls.Add(Me.grdControlGrupo)
        Me.lcBasePizzaMontagem.Controls.Add(Me.grdControlProdutoVinculado)
        Me.lcBasePizzaMontagem.Controls.Add(Me.grdControlSubgrupo)
        Me.lcBasePizzaMontagem.Controls.Add(Me.txtQtdMaxima)
        Me.lcBasePizzaMontagem.Controls.Add(Me.cmbTitulo)
        Me.lcBasePizzaMontagem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBasePizzaMontagem.Location = New System.Drawing.Point(0, 77)
        Me.lcBasePizzaMontagem.Name = "lcBasePizzaMontagem"
        Me.lcBasePizzaMontagem.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(383, 192, 650, 400)
        Me.lcBasePizzaMontagem.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBasePizzaMontagem.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBasePizzaMontagem.Root = Me.lcBaseGrpPizzaMontagem
        Me.lcBasePizzaMontagem.Size = New System.Drawing.Size(1008, 557)
        Me.lcBasePizzaMontagem.TabIndex = 2
        Me.lcBasePizzaMontagem.Text = "LayoutControl1"
        '
        'grdControlOrdemTitulo
        '
        Me.grdControlOrdemTitulo.Location = New System.Drawing.Point(24, 405)
        Me.grdControlOrdemTitulo.MainView = Me.tlvOrdemTitulo
        Me.grdControlOrdemTitulo.MenuManager = Me.RibbonControl1
        Me.grdControlOrdemTitulo.Name = "grdControlOrdemTitulo"
        Me.grdControlOrdemTitulo.Size = New System.Drawing.Size(960, 128)
        Me.grdControlOrdemTitulo.TabIndex = 6
        Me.grdControlOrdemTitulo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tlvOrdemTitulo})
        '
        'tlvOrdemTitulo
        '
        Me.tlvOrdemTitulo.Appearance.EmptySpace.BackColor = System.Drawing.Color.White
        Me.tlvOrdemTitulo.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tlvOrdemTitulo.Appearance.ItemNormal.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.tlvOrdemTitulo.Appearance.ItemNormal.ForeColor = System.Drawing.Color.White
        Me.tlvOrdemTitulo.Appearance.ItemNormal.Options.UseBackColor = True
        Me.tlvOrdemTitulo.Appearance.ItemNormal.Options.UseForeColor = True
        Me.tlvOrdemTitulo.Appearance.ItemNormal.Options.UseTextOptions = True
        Me.tlvOrdemTitulo.Appearance.ItemNormal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.tlvOrdemTitulo.Appearance.ItemNormal.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.tlvOrdemTitulo.Appearance.ItemNormal.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.tlvOrdemTitulo.Appearance.ItemNormal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tlvOrdemTitulo.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColumnTlvOrdemTitulo})
        Me.tlvOrdemTitulo.GridControl = Me.grdControlOrdemTitulo
        Me.tlvOrdemTitulo.Name = "tlvOrdemTitulo"
        Me.tlvOrdemTitulo.OptionsTiles.ItemSize = New System.Drawing.Size(100, 80)
        Me.tlvOrdemTitulo.TileColumns.Add(TableColumnDefinition1)
        Me.tlvOrdemTitulo.TileRows.Add(TableRowDefinition1)
        TileViewItemElement1.Column = Me.ColumnTlvOrdemTitulo
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.StretchHorizontal = True
        TileViewItemElement1.StretchVertical = True
        TileViewItemElement1.Text = "ColumnTlvOrdemTitulo"
        Me.tlvOrdemTitulo.TileTemplate.Add(TileViewItemElement1)
        '
        'grdControlProdutoSelecao
        '
        Me.grdControlProdutoSelecao.Location = New System.Drawing.Point(506, 80)
        Me.grdControlProdutoSelecao.MainView = Me.grdViewProdutoSelecao
        Me.grdControlProdutoSelecao.MenuManager = Me.RibbonControl1
        Me.grdControlProdutoSelecao.Name = "grdControlProdutoSelecao"
        Me.grdControlProdutoSelecao.Size = New System.Drawing.Size(237, 305)
        Me.grdControlProdutoSelecao.TabIndex = 4
        Me.grdControlProdutoSelecao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutoSelecao})
        '
        'grdViewProdutoSelecao
        '
        Me.grdViewProdutoSelecao.GridControl = Me.grdControlProdutoSelecao
        Me.grdViewProdutoSelecao.Name = "grdViewProdutoSelecao"
        '
        'grdControlGrupo
        '
        Me.grdControlGrupo.Location = New System.Drawing.Point(24, 80)
        Me.grdControlGrupo.MainView = Me.grdViewGrupo
        Me.grdControlGrupo.MenuManager = Me.RibbonControl1
        Me.grdControlGrupo.Name = "grdControlGrupo"
        Me.grdControlGrupo.Size = New System.Drawing.Size(237, 305)
        Me.grdControlGrupo.TabIndex = 2
        Me.grdControlGrupo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewGrupo})
        '
        'grdViewGrupo
        '
        Me.grdViewGrupo.GridControl = Me.grdControlGrupo
        Me.grdViewGrupo.Name = "grdViewGrupo"
        '
        'grdControlProdutoVinculado
        '
        Me.grdControlProdutoVinculado.Location = New System.Drawing.Point(747, 80)
        Me.grdControlProdutoVinculado.MainView = Me.grdViewProdutoVinculado
        Me.grdControlProdutoVinculado.MenuManager = Me.RibbonControl1
        Me.grdControlProdutoVinculado.Name = "grdControlProdutoVinculado"
        Me.grdControlProdutoVinculado.Size = New System.Drawing.Size(237, 305)
        Me.grdControlProdutoVinculado.TabIndex = 5
        Me.grdControlProdutoVinculado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutoVinculado})
        Me.BehaviorManager1.SetBehaviors(Me.grdViewProdutoVinculado, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.DragDrop.DragDropBehavior.Create(GetType(DevExpress.XtraGrid.Extensions.ColumnViewDragDropSource), True, True, True, True, Me.DragDropEvents1)})
        '
        'grdViewProdutoVinculado
        '
        Me.grdViewProdutoVinculado.GridControl = Me.grdControlProdutoVinculado
        Me.grdViewProdutoVinculado.Name = "grdViewProdutoVinculado"
        '
        'grdControlSubgrupo
        '
        Me.grdControlSubgrupo.Location = New System.Drawing.Point(265, 80)
        Me.grdControlSubgrupo.MainView = Me.grdViewSubGrupo
        Me.grdControlSubgrupo.MenuManager = Me.RibbonControl1
        Me.grdControlSubgrupo.Name = "grdControlSubgrupo"
        Me.grdControlSubgrupo.Size = New System.Drawing.Size(237, 305)
        Me.grdControlSubgrupo.TabIndex = 3
        Me.grdControlSubgrupo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSubGrupo})
        '
        'grdViewSubGrupo
        '
        Me.grdViewSubGrupo.GridControl = Me.grdControlSubgrupo
        Me.grdViewSubGrupo.Name = "grdViewSubGrupo"
        '
        'txtQtdMaxima
        '
        Me.txtQtdMaxima.Location = New System.Drawing.Point(801, 40)
        Me.txtQtdMaxima.MenuManager = Me.RibbonControl1
        Me.txtQtdMaxima.Name = "txtQtdMaxima"
        Me.txtQtdMaxima.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQtdMaxima.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQtdMaxima.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQtdMaxima.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQtdMaxima.Size = New System.Drawing.Size(183, 20)
        Me.txtQtdMaxima.TabIndex = 1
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
        Me.cmbTitulo.Size = New System.Drawing.Size(773, 20)
        Me.cmbTitulo.TabIndex = 0
        '
        'lcBaseGrpPizzaMontagem
        '
        Me.lcBaseGrpPizzaMontagem.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcBaseGrpPizzaMontagem.GroupBordersVisible = False
        Me.lcBaseGrpPizzaMontagem.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.lcBaseGrpPizzaMontagem.Name = "Root"
        Me.lcBaseGrpPizzaMontagem.Size = New System.Drawing.Size(1008, 557)
        Me.lcBaseGrpPizzaMontagem.TextVisible = False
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
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCmbTitulo, Me.lciTxtQtdMaxima, Me.lciTxtGrupo, Me.lciGrdSubGrupo, Me.lciGrdProdutosSelecao, Me.lciGrdProdutosVinculados, Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(964, 513)
        '
        'lciCmbTitulo
        '
        Me.lciCmbTitulo.Control = Me.cmbTitulo
        Me.lciCmbTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciCmbTitulo.Name = "lciCmbTitulo"
        Me.lciCmbTitulo.Size = New System.Drawing.Size(777, 40)
        Me.lciCmbTitulo.Text = "Título"
        Me.lciCmbTitulo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbTitulo.TextSize = New System.Drawing.Size(183, 13)
        '
        'lciTxtQtdMaxima
        '
        Me.lciTxtQtdMaxima.Control = Me.txtQtdMaxima
        Me.lciTxtQtdMaxima.Location = New System.Drawing.Point(777, 0)
        Me.lciTxtQtdMaxima.Name = "lciTxtQtdMaxima"
        Me.lciTxtQtdMaxima.Size = New System.Drawing.Size(187, 40)
        Me.lciTxtQtdMaxima.Text = "Qtd Max. de pedaços"
        Me.lciTxtQtdMaxima.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtQtdMaxima.TextSize = New System.Drawing.Size(183, 13)
        '
        'lciTxtGrupo
        '
        Me.lciTxtGrupo.Control = Me.grdControlGrupo
        Me.lciTxtGrupo.Location = New System.Drawing.Point(0, 40)
        Me.lciTxtGrupo.Name = "lciTxtGrupo"
        Me.lciTxtGrupo.Size = New System.Drawing.Size(241, 325)
        Me.lciTxtGrupo.Text = "Grupo"
        Me.lciTxtGrupo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtGrupo.TextSize = New System.Drawing.Size(183, 13)
        '
        'lciGrdSubGrupo
        '
        Me.lciGrdSubGrupo.Control = Me.grdControlSubgrupo
        Me.lciGrdSubGrupo.Location = New System.Drawing.Point(241, 40)
        Me.lciGrdSubGrupo.Name = "lciGrdSubGrupo"
        Me.lciGrdSubGrupo.Size = New System.Drawing.Size(241, 325)
        Me.lciGrdSubGrupo.Text = "SubGrupo"
        Me.lciGrdSubGrupo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdSubGrupo.TextSize = New System.Drawing.Size(183, 13)
        '
        'lciGrdProdutosSelecao
        '
        Me.lciGrdProdutosSelecao.Control = Me.grdControlProdutoSelecao
        Me.lciGrdProdutosSelecao.Location = New System.Drawing.Point(482, 40)
        Me.lciGrdProdutosSelecao.Name = "lciGrdProdutosSelecao"
        Me.lciGrdProdutosSelecao.Size = New System.Drawing.Size(241, 325)
        Me.lciGrdProdutosSelecao.Text = "Produtos seleção"
        Me.lciGrdProdutosSelecao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdProdutosSelecao.TextSize = New System.Drawing.Size(183, 13)
        '
        'lciGrdProdutosVinculados
        '
        Me.lciGrdProdutosVinculados.Control = Me.grdControlProdutoVinculado
        Me.lciGrdProdutosVinculados.Location = New System.Drawing.Point(723, 40)
        Me.lciGrdProdutosVinculados.Name = "lciGrdProdutosVinculados"
        Me.lciGrdProdutosVinculados.Size = New System.Drawing.Size(241, 325)
        Me.lciGrdProdutosVinculados.Text = "Produtos vinculados (Delete = Excluir)"
        Me.lciGrdProdutosVinculados.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdProdutosVinculados.TextSize = New System.Drawing.Size(183, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlOrdemTitulo
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 365)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(964, 148)
        Me.LayoutControlItem1.Text = "Arraste para ordenar os Títulos"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(183, 13)
        '
        'frm_cadastro_produto_pizza_montagem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 661)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBasePizzaMontagem)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_cadastro_produto_pizza_montagem"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pizza Montagem"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pgbPizzaMontagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBasePizzaMontagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBasePizzaMontagem.ResumeLayout(False)
        CType(Me.grdControlOrdemTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlvOrdemTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutoSelecao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutoSelecao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutoVinculado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutoVinculado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlSubgrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSubGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQtdMaxima.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTitulo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseGrpPizzaMontagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtQtdMaxima, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdSubGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdProdutosSelecao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdProdutosVinculados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents grpBtnNovo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents lcBasePizzaMontagem As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcBaseGrpPizzaMontagem As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnGravar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnexcluir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents pgbEditPizzaMontagem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents pgbPizzaMontagem As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents cmbTitulo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtQtdMaxima As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdControlProdutoVinculado As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutoVinculado As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlProdutoSelecao As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutoSelecao As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlSubgrupo As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewSubGrupo As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlGrupo As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewGrupo As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblStatusOperacao As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciCmbTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTxtQtdMaxima As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTxtGrupo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdSubGrupo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdProdutosSelecao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdProdutosVinculados As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlOrdemTitulo As DevExpress.XtraGrid.GridControl
    Friend WithEvents tlvOrdemTitulo As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ColumnTlvOrdemTitulo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents DragDropEvents1 As DevExpress.Utils.DragDrop.DragDropEvents

End Class
