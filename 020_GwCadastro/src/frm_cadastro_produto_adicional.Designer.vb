<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_cadastro_produto_adicional
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_produto_adicional))
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition3 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.tvColumnTitulo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.pgBarControlAdicionais = New DevExpress.XtraBars.BarEditItem()
        Me.pgbAdicionais = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.lblStatusOperacao = New DevExpress.XtraBars.BarStaticItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.grpBtnNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnExcluir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBaseAdicionais = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlTituloOrdenacao = New DevExpress.XtraGrid.GridControl()
        Me.tlvTituloOrdenacao = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.txtMaximo = New DevExpress.XtraEditors.TextEdit()
        Me.cboTitulo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.grdControlVinculados = New DevExpress.XtraGrid.GridControl()
        Me.grdViewVinculados = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlProdutoSelecao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutoSelecao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlSubgrupo = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSubgrupo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlGrupo = New DevExpress.XtraGrid.GridControl()
        Me.grdViewGrupo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmbGruposAdicionais = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcBaseGrpAdicionais = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGrdGrupo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdSubgrupo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdProdutoSelecao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdVinculados = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCboTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbGruposAdicionais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtMaximo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.DragDropEvents1 = New DevExpress.Utils.DragDrop.DragDropEvents(Me.components)
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pgbAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseAdicionais.SuspendLayout()
        CType(Me.grdControlTituloOrdenacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlvTituloOrdenacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaximo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTitulo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlVinculados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewVinculados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutoSelecao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutoSelecao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlSubgrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSubgrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGruposAdicionais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseGrpAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdSubgrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdProdutoSelecao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdVinculados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCboTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbGruposAdicionais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtMaximo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tvColumnTitulo
        '
        Me.tvColumnTitulo.Caption = "Título"
        Me.tvColumnTitulo.FieldName = "titulo"
        Me.tvColumnTitulo.Name = "tvColumnTitulo"
        Me.tvColumnTitulo.Visible = True
        Me.tvColumnTitulo.VisibleIndex = 0
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnGravar, Me.btnVoltar, Me.lblEmpresa, Me.pgBarControlAdicionais, Me.lblStatusOperacao, Me.btnExcluir, Me.BarStaticItem1})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 9
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.pgbAdicionais})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[True]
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
        Me.btnGravar.Id = 2
        Me.btnGravar.ImageOptions.LargeImage = My.Resources.Resources.save
        Me.btnGravar.Name = "btnGravar"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Id = 3
        Me.btnVoltar.ImageOptions.LargeImage = My.Resources.Resources.voltar
        Me.btnVoltar.Name = "btnVoltar"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Id = 4
        Me.lblEmpresa.ImageOptions.Image = CType(resources.GetObject("lblEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.lblEmpresa.ImageOptions.LargeImage = CType(resources.GetObject("lblEmpresa.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        '
        'pgBarControlAdicionais
        '
        Me.pgBarControlAdicionais.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.pgBarControlAdicionais.Edit = Me.pgbAdicionais
        Me.pgBarControlAdicionais.Id = 5
        Me.pgBarControlAdicionais.Name = "pgBarControlAdicionais"
        Me.pgBarControlAdicionais.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'pgbAdicionais
        '
        Me.pgbAdicionais.Name = "pgbAdicionais"
        '
        'lblStatusOperacao
        '
        Me.lblStatusOperacao.Caption = "Aguarde realizando operação..."
        Me.lblStatusOperacao.Id = 6
        Me.lblStatusOperacao.Name = "lblStatusOperacao"
        Me.lblStatusOperacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        Me.btnExcluir.Id = 7
        Me.btnExcluir.ImageOptions.LargeImage = My.Resources.Resources.excluir
        Me.btnExcluir.Name = "btnExcluir"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Selecione o item vinculado e arraste para ordenação"
        Me.BarStaticItem1.Id = 8
        Me.BarStaticItem1.Name = "BarStaticItem1"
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
        Me.RibbonStatusBar1.ItemLinks.Add(Me.pgBarControlAdicionais)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblStatusOperacao)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 634)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 27)
        '
        'lcBaseAdicionais
        '
        Me.lcBaseAdicionais.AllowCustomization = False
        Me.lcBaseAdicionais.Controls.Add(Me.grdControlTituloOrdenacao)
        Me.lcBaseAdicionais.Controls.Add(Me.txtMaximo)
        Me.lcBaseAdicionais.Controls.Add(Me.cboTitulo)
        Me.lcBaseAdicionais.Controls.Add(Me.grdControlVinculados)
        Me.lcBaseAdicionais.Controls.Add(Me.grdControlProdutoSelecao)
        Me.lcBaseAdicionais.Controls.Add(Me.grdControlSubgrupo)
        Me.lcBaseAdicionais.Controls.Add(Me.grdControlGrupo)
        Me.lcBaseAdicionais.Controls.Add(Me.cmbGruposAdicionais)
        Me.lcBaseAdicionais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseAdicionais.Location = New System.Drawing.Point(0, 77)
        Me.lcBaseAdicionais.Name = "lcBaseAdicionais"
        Me.lcBaseAdicionais.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(156, 112, 650, 400))
        Me.lcBaseAdicionais.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseAdicionais.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseAdicionais.Root = Me.lcBaseGrpAdicionais
        Me.lcBaseAdicionais.Size = New System.Drawing.Size(1008, 557)
        Me.lcBaseAdicionais.TabIndex = 2
        Me.lcBaseAdicionais.Text = "LayoutControl1"
        '
        'grdControlTituloOrdenacao
        '
        Me.grdControlTituloOrdenacao.Location = New System.Drawing.Point(24, 400)
        Me.grdControlTituloOrdenacao.MainView = Me.tlvTituloOrdenacao
        Me.grdControlTituloOrdenacao.MenuManager = Me.RibbonControl1
        Me.grdControlTituloOrdenacao.Name = "grdControlTituloOrdenacao"
        Me.grdControlTituloOrdenacao.Size = New System.Drawing.Size(960, 133)
        Me.grdControlTituloOrdenacao.TabIndex = 7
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
        Me.tlvTituloOrdenacao.Appearance.ItemNormal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.tlvTituloOrdenacao.Appearance.ItemNormal.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.tlvTituloOrdenacao.Appearance.ItemNormal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tlvTituloOrdenacao.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.tvColumnTitulo})
        Me.tlvTituloOrdenacao.GridControl = Me.grdControlTituloOrdenacao
        Me.tlvTituloOrdenacao.Name = "tlvTituloOrdenacao"
        Me.tlvTituloOrdenacao.OptionsTiles.ItemSize = New System.Drawing.Size(100, 80)
        Me.tlvTituloOrdenacao.TileColumns.Add(TableColumnDefinition3)
        Me.tlvTituloOrdenacao.TileRows.Add(TableRowDefinition3)
        TileViewItemElement2.Column = Me.tvColumnTitulo
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomOutside
        TileViewItemElement2.StretchHorizontal = True
        TileViewItemElement2.StretchVertical = True
        TileViewItemElement2.Text = "tvColumnTitulo"
        Me.tlvTituloOrdenacao.TileTemplate.Add(TileViewItemElement2)
        '
        'txtMaximo
        '
        Me.txtMaximo.Location = New System.Drawing.Point(682, 40)
        Me.txtMaximo.MenuManager = Me.RibbonControl1
        Me.txtMaximo.Name = "txtMaximo"
        Me.txtMaximo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMaximo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtMaximo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMaximo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMaximo.Size = New System.Drawing.Size(46, 20)
        Me.txtMaximo.TabIndex = 6
        '
        'cboTitulo
        '
        Me.cboTitulo.EnterMoveNextControl = True
        Me.cboTitulo.Location = New System.Drawing.Point(378, 40)
        Me.cboTitulo.MenuManager = Me.RibbonControl1
        Me.cboTitulo.Name = "cboTitulo"
        Me.cboTitulo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboTitulo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboTitulo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTitulo.Size = New System.Drawing.Size(300, 20)
        Me.cboTitulo.TabIndex = 5
        '
        'grdControlVinculados
        '
        Me.grdControlVinculados.Location = New System.Drawing.Point(747, 80)
        Me.grdControlVinculados.MainView = Me.grdViewVinculados
        Me.grdControlVinculados.MenuManager = Me.RibbonControl1
        Me.grdControlVinculados.Name = "grdControlVinculados"
        Me.grdControlVinculados.Size = New System.Drawing.Size(237, 300)
        Me.grdControlVinculados.TabIndex = 4
        Me.grdControlVinculados.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewVinculados})
        '
        'grdViewVinculados
        '
        Me.BehaviorManager1.SetBehaviors(Me.grdViewVinculados, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.DragDrop.DragDropBehavior.Create(GetType(DevExpress.XtraGrid.Extensions.ColumnViewDragDropSource), True, True, True, True, Me.DragDropEvents1)})
        Me.grdViewVinculados.GridControl = Me.grdControlVinculados
        Me.grdViewVinculados.Name = "grdViewVinculados"
        '
        'grdControlProdutoSelecao
        '
        Me.grdControlProdutoSelecao.Location = New System.Drawing.Point(506, 80)
        Me.grdControlProdutoSelecao.MainView = Me.grdViewProdutoSelecao
        Me.grdControlProdutoSelecao.MenuManager = Me.RibbonControl1
        Me.grdControlProdutoSelecao.Name = "grdControlProdutoSelecao"
        Me.grdControlProdutoSelecao.Size = New System.Drawing.Size(237, 300)
        Me.grdControlProdutoSelecao.TabIndex = 3
        Me.grdControlProdutoSelecao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutoSelecao})
        '
        'grdViewProdutoSelecao
        '
        Me.grdViewProdutoSelecao.GridControl = Me.grdControlProdutoSelecao
        Me.grdViewProdutoSelecao.Name = "grdViewProdutoSelecao"
        '
        'grdControlSubgrupo
        '
        Me.grdControlSubgrupo.Location = New System.Drawing.Point(265, 80)
        Me.grdControlSubgrupo.MainView = Me.grdViewSubgrupo
        Me.grdControlSubgrupo.MenuManager = Me.RibbonControl1
        Me.grdControlSubgrupo.Name = "grdControlSubgrupo"
        Me.grdControlSubgrupo.Size = New System.Drawing.Size(237, 300)
        Me.grdControlSubgrupo.TabIndex = 2
        Me.grdControlSubgrupo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSubgrupo})
        '
        'grdViewSubgrupo
        '
        Me.grdViewSubgrupo.GridControl = Me.grdControlSubgrupo
        Me.grdViewSubgrupo.Name = "grdViewSubgrupo"
        '
        'grdControlGrupo
        '
        Me.grdControlGrupo.Location = New System.Drawing.Point(24, 80)
        Me.grdControlGrupo.MainView = Me.grdViewGrupo
        Me.grdControlGrupo.MenuManager = Me.RibbonControl1
        Me.grdControlGrupo.Name = "grdControlGrupo"
        Me.grdControlGrupo.Size = New System.Drawing.Size(237, 300)
        Me.grdControlGrupo.TabIndex = 1
        Me.grdControlGrupo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewGrupo})
        '
        'grdViewGrupo
        '
        Me.grdViewGrupo.GridControl = Me.grdControlGrupo
        Me.grdViewGrupo.Name = "grdViewGrupo"
        '
        'cmbGruposAdicionais
        '
        Me.cmbGruposAdicionais.EnterMoveNextControl = True
        Me.cmbGruposAdicionais.Location = New System.Drawing.Point(24, 40)
        Me.cmbGruposAdicionais.MenuManager = Me.RibbonControl1
        Me.cmbGruposAdicionais.Name = "cmbGruposAdicionais"
        Me.cmbGruposAdicionais.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbGruposAdicionais.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbGruposAdicionais.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGruposAdicionais.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cmbGruposAdicionais.Size = New System.Drawing.Size(350, 20)
        Me.cmbGruposAdicionais.TabIndex = 0
        '
        'lcBaseGrpAdicionais
        '
        Me.lcBaseGrpAdicionais.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.lcBaseGrpAdicionais.GroupBordersVisible = False
        Me.lcBaseGrpAdicionais.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.lcBaseGrpAdicionais.Name = "Root"
        Me.lcBaseGrpAdicionais.Size = New System.Drawing.Size(1008, 557)
        Me.lcBaseGrpAdicionais.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup1
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(988, 537)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGrdGrupo, Me.lciGrdSubgrupo, Me.lciGrdProdutoSelecao, Me.lciGrdVinculados, Me.lciCboTitulo, Me.lciCmbGruposAdicionais, Me.lciTxtMaximo, Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(964, 513)
        '
        'lciGrdGrupo
        '
        Me.lciGrdGrupo.Control = Me.grdControlGrupo
        Me.lciGrdGrupo.Location = New System.Drawing.Point(0, 40)
        Me.lciGrdGrupo.Name = "lciGrdGrupo"
        Me.lciGrdGrupo.Size = New System.Drawing.Size(241, 320)
        Me.lciGrdGrupo.Text = "Grupo"
        Me.lciGrdGrupo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdGrupo.TextSize = New System.Drawing.Size(178, 13)
        '
        'lciGrdSubgrupo
        '
        Me.lciGrdSubgrupo.Control = Me.grdControlSubgrupo
        Me.lciGrdSubgrupo.Location = New System.Drawing.Point(241, 40)
        Me.lciGrdSubgrupo.Name = "lciGrdSubgrupo"
        Me.lciGrdSubgrupo.Size = New System.Drawing.Size(241, 320)
        Me.lciGrdSubgrupo.Text = "Subgrupo"
        Me.lciGrdSubgrupo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdSubgrupo.TextSize = New System.Drawing.Size(178, 13)
        '
        'lciGrdProdutoSelecao
        '
        Me.lciGrdProdutoSelecao.Control = Me.grdControlProdutoSelecao
        Me.lciGrdProdutoSelecao.Location = New System.Drawing.Point(482, 40)
        Me.lciGrdProdutoSelecao.Name = "lciGrdProdutoSelecao"
        Me.lciGrdProdutoSelecao.Size = New System.Drawing.Size(241, 320)
        Me.lciGrdProdutoSelecao.Text = "Seleção de produtos"
        Me.lciGrdProdutoSelecao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdProdutoSelecao.TextSize = New System.Drawing.Size(178, 13)
        '
        'lciGrdVinculados
        '
        Me.lciGrdVinculados.Control = Me.grdControlVinculados
        Me.lciGrdVinculados.Location = New System.Drawing.Point(723, 40)
        Me.lciGrdVinculados.Name = "lciGrdVinculados"
        Me.lciGrdVinculados.Size = New System.Drawing.Size(241, 320)
        Me.lciGrdVinculados.Text = "Produtos vinculados (Delete = Exluir)"
        Me.lciGrdVinculados.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdVinculados.TextSize = New System.Drawing.Size(178, 13)
        '
        'lciCboTitulo
        '
        Me.lciCboTitulo.Control = Me.cboTitulo
        Me.lciCboTitulo.Location = New System.Drawing.Point(354, 0)
        Me.lciCboTitulo.MaxSize = New System.Drawing.Size(304, 0)
        Me.lciCboTitulo.MinSize = New System.Drawing.Size(182, 40)
        Me.lciCboTitulo.Name = "lciCboTitulo"
        Me.lciCboTitulo.Size = New System.Drawing.Size(304, 40)
        Me.lciCboTitulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCboTitulo.Text = "Título"
        Me.lciCboTitulo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCboTitulo.TextSize = New System.Drawing.Size(178, 13)
        '
        'lciCmbGruposAdicionais
        '
        Me.lciCmbGruposAdicionais.Control = Me.cmbGruposAdicionais
        Me.lciCmbGruposAdicionais.Location = New System.Drawing.Point(0, 0)
        Me.lciCmbGruposAdicionais.MaxSize = New System.Drawing.Size(354, 40)
        Me.lciCmbGruposAdicionais.MinSize = New System.Drawing.Size(354, 40)
        Me.lciCmbGruposAdicionais.Name = "lciCmbGruposAdicionais"
        Me.lciCmbGruposAdicionais.Size = New System.Drawing.Size(354, 40)
        Me.lciCmbGruposAdicionais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbGruposAdicionais.Text = "Grupos Adicionais"
        Me.lciCmbGruposAdicionais.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbGruposAdicionais.TextSize = New System.Drawing.Size(178, 13)
        '
        'lciTxtMaximo
        '
        Me.lciTxtMaximo.Control = Me.txtMaximo
        Me.lciTxtMaximo.Location = New System.Drawing.Point(658, 0)
        Me.lciTxtMaximo.MaxSize = New System.Drawing.Size(50, 40)
        Me.lciTxtMaximo.MinSize = New System.Drawing.Size(50, 40)
        Me.lciTxtMaximo.Name = "lciTxtMaximo"
        Me.lciTxtMaximo.Size = New System.Drawing.Size(306, 40)
        Me.lciTxtMaximo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtMaximo.Text = "Máximo"
        Me.lciTxtMaximo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtMaximo.TextSize = New System.Drawing.Size(178, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlTituloOrdenacao
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 360)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(964, 153)
        Me.LayoutControlItem1.Text = "Arraste para ordenar os Títulos"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(178, 13)
        '
        'frm_cadastro_produto_adicional
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 661)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBaseAdicionais)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_cadastro_produto_adicional"
        Me.ShowInTaskbar = False
        Me.Text = "Montagem de Adicionais"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pgbAdicionais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseAdicionais, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseAdicionais.ResumeLayout(False)
        CType(Me.grdControlTituloOrdenacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlvTituloOrdenacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaximo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTitulo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlVinculados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewVinculados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutoSelecao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutoSelecao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlSubgrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSubgrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGruposAdicionais.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseGrpAdicionais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdSubgrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdProdutoSelecao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdVinculados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCboTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbGruposAdicionais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtMaximo, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lcBaseAdicionais As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcBaseGrpAdicionais As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnGravar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grpBtnVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmbGruposAdicionais As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents grdControlVinculados As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewVinculados As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlProdutoSelecao As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutoSelecao As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlSubgrupo As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewSubgrupo As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlGrupo As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewGrupo As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents pgBarControlAdicionais As DevExpress.XtraBars.BarEditItem
    Friend WithEvents pgbAdicionais As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents lblStatusOperacao As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnExcluir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciCmbGruposAdicionais As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdGrupo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdSubgrupo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdProdutoSelecao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdVinculados As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboTitulo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciCboTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtMaximo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciTxtMaximo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents DragDropEvents1 As DevExpress.Utils.DragDrop.DragDropEvents
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents grdControlTituloOrdenacao As DevExpress.XtraGrid.GridControl
    Friend WithEvents tlvTituloOrdenacao As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tvColumnTitulo As DevExpress.XtraGrid.Columns.TileViewColumn
End Class
