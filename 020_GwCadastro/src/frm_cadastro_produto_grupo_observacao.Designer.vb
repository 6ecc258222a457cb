<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_cadastro_produto_grupo_observacao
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_produto_grupo_observacao))
        Dim ColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim RowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim RowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.tlColunaOrdenacaoCodigo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tlColunaOrdenacaoObservacao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tlColunaOrdenacaoTitulo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.pgbrEditstatus = New DevExpress.XtraBars.BarEditItem()
        Me.pgbrStatus = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.lblStatus = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.grpBtnNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnExcluir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlOrdenacao = New DevExpress.XtraGrid.GridControl()
        Me.tlViewOrdenacao = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.grdControlVinculadas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewVinculadas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlObservacoes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewObservacoes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlTitulos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewTitulos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtTitulo = New DevExpress.XtraEditors.TextEdit()
        Me.lcGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTxtTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdTitulos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdObservacoesSelecao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdObservacoesVinculadas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdOrdenacao = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pgbrStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlOrdenacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlViewOrdenacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlVinculadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewVinculadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlObservacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewObservacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlTitulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewTitulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTitulo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdTitulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdObservacoesSelecao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdObservacoesVinculadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdOrdenacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlColunaOrdenacaoCodigo
        '
        Me.tlColunaOrdenacaoCodigo.Caption = "Código"
        Me.tlColunaOrdenacaoCodigo.FieldName = "codigo"
        Me.tlColunaOrdenacaoCodigo.Name = "tlColunaOrdenacaoCodigo"
        Me.tlColunaOrdenacaoCodigo.Visible = True
        Me.tlColunaOrdenacaoCodigo.VisibleIndex = 0
        '
        'tlColunaOrdenacaoObservacao
        '
        Me.tlColunaOrdenacaoObservacao.Caption = "Observação"
        Me.tlColunaOrdenacaoObservacao.FieldName = "obs"
        Me.tlColunaOrdenacaoObservacao.Name = "tlColunaOrdenacaoObservacao"
        Me.tlColunaOrdenacaoObservacao.Visible = True
        Me.tlColunaOrdenacaoObservacao.VisibleIndex = 1
        '
        'tlColunaOrdenacaoTitulo
        '
        Me.tlColunaOrdenacaoTitulo.Caption = "Título"
        Me.tlColunaOrdenacaoTitulo.FieldName = "titulo"
        Me.tlColunaOrdenacaoTitulo.Name = "tlColunaOrdenacaoTitulo"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.btnVoltar, Me.lblEmpresa, Me.pgbrEditstatus, Me.lblStatus})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 8
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.pgbrStatus})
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
        Me.lblEmpresa.Name = "lblEmpresa"
        '
        'pgbrEditstatus
        '
        Me.pgbrEditstatus.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.pgbrEditstatus.Edit = Me.pgbrStatus
        Me.pgbrEditstatus.Id = 6
        Me.pgbrEditstatus.Name = "pgbrEditstatus"
        Me.pgbrEditstatus.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'pgbrStatus
        '
        Me.pgbrStatus.Name = "pgbrStatus"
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
        Me.RibbonStatusBar1.ItemLinks.Add(Me.pgbrEditstatus)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblStatus)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 636)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.grdControlOrdenacao)
        Me.lcBase.Controls.Add(Me.grdControlVinculadas)
        Me.lcBase.Controls.Add(Me.grdControlObservacoes)
        Me.lcBase.Controls.Add(Me.grdControlTitulos)
        Me.lcBase.Controls.Add(Me.txtTitulo)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 77)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(359, 127, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrpBase
        Me.lcBase.Size = New System.Drawing.Size(1008, 559)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'grdControlOrdenacao
        '
        Me.grdControlOrdenacao.Location = New System.Drawing.Point(24, 418)
        Me.grdControlOrdenacao.MainView = Me.tlViewOrdenacao
        Me.grdControlOrdenacao.MenuManager = Me.RibbonControl1
        Me.grdControlOrdenacao.Name = "grdControlOrdenacao"
        Me.grdControlOrdenacao.Size = New System.Drawing.Size(960, 117)
        Me.grdControlOrdenacao.TabIndex = 8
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
        Me.tlViewOrdenacao.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.tlColunaOrdenacaoCodigo, Me.tlColunaOrdenacaoObservacao, Me.tlColunaOrdenacaoTitulo})
        Me.tlViewOrdenacao.GridControl = Me.grdControlOrdenacao
        Me.tlViewOrdenacao.Name = "tlViewOrdenacao"
        Me.tlViewOrdenacao.OptionsTiles.ItemSize = New System.Drawing.Size(120, 80)
        Me.tlViewOrdenacao.TileColumns.Add(ColumnDefinition1)
        Me.tlViewOrdenacao.TileRows.Add(RowDefinition1)
        Me.tlViewOrdenacao.TileRows.Add(RowDefinition2)
        TileViewItemElement1.Column = Me.tlColunaOrdenacaoCodigo
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement1.Text = "tlColunaOrdenacaoCodigo"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.Appearance.Normal.Options.UseTextOptions = True
        TileViewItemElement2.Appearance.Normal.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        TileViewItemElement2.Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        TileViewItemElement2.Column = Me.tlColunaOrdenacaoObservacao
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement2.RowIndex = 1
        TileViewItemElement2.Text = "tlColunaOrdenacaoObservacao"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement3.Column = Me.tlColunaOrdenacaoTitulo
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement3.RowIndex = 1
        TileViewItemElement3.Text = "tlColunaOrdenacaoTitulo"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.tlViewOrdenacao.TileTemplate.Add(TileViewItemElement1)
        Me.tlViewOrdenacao.TileTemplate.Add(TileViewItemElement2)
        Me.tlViewOrdenacao.TileTemplate.Add(TileViewItemElement3)
        '
        'grdControlVinculadas
        '
        Me.grdControlVinculadas.Location = New System.Drawing.Point(666, 80)
        Me.grdControlVinculadas.MainView = Me.grdViewVinculadas
        Me.grdControlVinculadas.MenuManager = Me.RibbonControl1
        Me.grdControlVinculadas.Name = "grdControlVinculadas"
        Me.grdControlVinculadas.Size = New System.Drawing.Size(318, 318)
        Me.grdControlVinculadas.TabIndex = 7
        Me.grdControlVinculadas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewVinculadas})
        '
        'grdViewVinculadas
        '
        Me.grdViewVinculadas.GridControl = Me.grdControlVinculadas
        Me.grdViewVinculadas.Name = "grdViewVinculadas"
        Me.grdViewVinculadas.OptionsView.ShowGroupPanel = False
        '
        'grdControlObservacoes
        '
        Me.grdControlObservacoes.Location = New System.Drawing.Point(345, 80)
        Me.grdControlObservacoes.MainView = Me.grdViewObservacoes
        Me.grdControlObservacoes.MenuManager = Me.RibbonControl1
        Me.grdControlObservacoes.Name = "grdControlObservacoes"
        Me.grdControlObservacoes.Size = New System.Drawing.Size(317, 318)
        Me.grdControlObservacoes.TabIndex = 6
        Me.grdControlObservacoes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewObservacoes})
        '
        'grdViewObservacoes
        '
        Me.grdViewObservacoes.GridControl = Me.grdControlObservacoes
        Me.grdViewObservacoes.Name = "grdViewObservacoes"
        Me.grdViewObservacoes.OptionsView.ShowGroupPanel = False
        '
        'grdControlTitulos
        '
        Me.grdControlTitulos.Location = New System.Drawing.Point(24, 80)
        Me.grdControlTitulos.MainView = Me.grdViewTitulos
        Me.grdControlTitulos.MenuManager = Me.RibbonControl1
        Me.grdControlTitulos.Name = "grdControlTitulos"
        Me.grdControlTitulos.Size = New System.Drawing.Size(317, 318)
        Me.grdControlTitulos.TabIndex = 5
        Me.grdControlTitulos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewTitulos})
        '
        'grdViewTitulos
        '
        Me.grdViewTitulos.GridControl = Me.grdControlTitulos
        Me.grdViewTitulos.Name = "grdViewTitulos"
        Me.grdViewTitulos.OptionsView.ShowGroupPanel = False
        '
        'txtTitulo
        '
        Me.txtTitulo.Location = New System.Drawing.Point(24, 40)
        Me.txtTitulo.MenuManager = Me.RibbonControl1
        Me.txtTitulo.Name = "txtTitulo"
        Me.txtTitulo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTitulo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTitulo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTitulo.Size = New System.Drawing.Size(960, 20)
        Me.txtTitulo.TabIndex = 4
        '
        'lcGrpBase
        '
        Me.lcGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.lcGrpBase.GroupBordersVisible = False
        Me.lcGrpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.lcGrpBase.Name = "Root"
        Me.lcGrpBase.Size = New System.Drawing.Size(1008, 559)
        Me.lcGrpBase.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup1
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(988, 539)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTxtTitulo, Me.lciGrdTitulos, Me.lciGrdObservacoesSelecao, Me.lciGrdObservacoesVinculadas, Me.lciGrdOrdenacao})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(964, 515)
        '
        'lciTxtTitulo
        '
        Me.lciTxtTitulo.Control = Me.txtTitulo
        Me.lciTxtTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciTxtTitulo.Name = "lciTxtTitulo"
        Me.lciTxtTitulo.Size = New System.Drawing.Size(964, 40)
        Me.lciTxtTitulo.Text = "Título"
        Me.lciTxtTitulo.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciTxtTitulo.TextSize = New System.Drawing.Size(194, 13)
        '
        'lciGrdTitulos
        '
        Me.lciGrdTitulos.Control = Me.grdControlTitulos
        Me.lciGrdTitulos.Location = New System.Drawing.Point(0, 40)
        Me.lciGrdTitulos.Name = "lciGrdTitulos"
        Me.lciGrdTitulos.Size = New System.Drawing.Size(321, 338)
        Me.lciGrdTitulos.Text = "Títulos"
        Me.lciGrdTitulos.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciGrdTitulos.TextSize = New System.Drawing.Size(194, 13)
        '
        'lciGrdObservacoesSelecao
        '
        Me.lciGrdObservacoesSelecao.Control = Me.grdControlObservacoes
        Me.lciGrdObservacoesSelecao.Location = New System.Drawing.Point(321, 40)
        Me.lciGrdObservacoesSelecao.Name = "lciGrdObservacoesSelecao"
        Me.lciGrdObservacoesSelecao.Size = New System.Drawing.Size(321, 338)
        Me.lciGrdObservacoesSelecao.Text = "Observações disponíveis para este título"
        Me.lciGrdObservacoesSelecao.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciGrdObservacoesSelecao.TextSize = New System.Drawing.Size(194, 13)
        '
        'lciGrdObservacoesVinculadas
        '
        Me.lciGrdObservacoesVinculadas.Control = Me.grdControlVinculadas
        Me.lciGrdObservacoesVinculadas.Location = New System.Drawing.Point(642, 40)
        Me.lciGrdObservacoesVinculadas.Name = "lciGrdObservacoesVinculadas"
        Me.lciGrdObservacoesVinculadas.Size = New System.Drawing.Size(322, 338)
        Me.lciGrdObservacoesVinculadas.Text = "Observações vínculadas"
        Me.lciGrdObservacoesVinculadas.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciGrdObservacoesVinculadas.TextSize = New System.Drawing.Size(194, 13)
        '
        'lciGrdOrdenacao
        '
        Me.lciGrdOrdenacao.Control = Me.grdControlOrdenacao
        Me.lciGrdOrdenacao.Location = New System.Drawing.Point(0, 378)
        Me.lciGrdOrdenacao.Name = "lciGrdOrdenacao"
        Me.lciGrdOrdenacao.Size = New System.Drawing.Size(964, 137)
        Me.lciGrdOrdenacao.Text = "Arraste para ordenar as observações"
        Me.lciGrdOrdenacao.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciGrdOrdenacao.TextSize = New System.Drawing.Size(194, 13)
        '
        'frm_cadastro_produto_grupo_observacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 661)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_cadastro_produto_grupo_observacao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Grupo de observações"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pgbrStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlOrdenacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlViewOrdenacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlVinculadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewVinculadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlObservacoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewObservacoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlTitulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewTitulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTitulo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdTitulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdObservacoesSelecao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdObservacoesVinculadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdOrdenacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents grpBtnNovo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnGravar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnExcluir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grpBtnVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents grdControlOrdenacao As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdControlVinculadas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewVinculadas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlObservacoes As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewObservacoes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlTitulos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewTitulos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtTitulo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcGrpBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tlViewOrdenacao As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents tlColunaOrdenacaoCodigo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tlColunaOrdenacaoObservacao As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tlColunaOrdenacaoTitulo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents pgbrEditstatus As DevExpress.XtraBars.BarEditItem
    Friend WithEvents pgbrStatus As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents lblStatus As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciTxtTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdTitulos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdObservacoesSelecao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdObservacoesVinculadas As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdOrdenacao As DevExpress.XtraLayout.LayoutControlItem
End Class
