<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cadastro_produto_desconto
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_produto_desconto))
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition3 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition4 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.tlColunaNomeOperador = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tlColunaLog = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tlColunaDataExcluido = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.grpBtnNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnExcluir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.lblAlerta = New System.Windows.Forms.Label()
        Me.tabHistorico = New DevExpress.XtraBars.Navigation.TabPane()
        Me.abaExcluidos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.lcBaseHistoricoExcluido = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlHistoricoExcluido = New DevExpress.XtraGrid.GridControl()
        Me.tlViewHistoricoExcluido = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.tlColunaTransacao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.lcGrpBaseHistoricoExcluido = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGrdHistoricoExcluido = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grdControlSubgrupo = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSubgrupo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlDescontos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewDescontos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkAplicarTodos = New DevExpress.XtraEditors.CheckEdit()
        Me.txtPercentualDesconto = New DevExpress.XtraEditors.TextEdit()
        Me.cmbSubgrupo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtDescricao = New DevExpress.XtraEditors.TextEdit()
        Me.lciAlerta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTxtDescricao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkAplicarTodos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtSubgrupo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPorcentagemDesconto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdListaDesconto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdSubgrupo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTabControlHistorico = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.tabHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabHistorico.SuspendLayout()
        Me.abaExcluidos.SuspendLayout()
        CType(Me.lcBaseHistoricoExcluido, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseHistoricoExcluido.SuspendLayout()
        CType(Me.grdControlHistoricoExcluido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlViewHistoricoExcluido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseHistoricoExcluido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdHistoricoExcluido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlSubgrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSubgrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlDescontos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewDescontos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAplicarTodos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercentualDesconto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSubgrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAlerta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtDescricao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkAplicarTodos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtSubgrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPorcentagemDesconto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdListaDesconto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdSubgrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTabControlHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlColunaNomeOperador
        '
        Me.tlColunaNomeOperador.Caption = "Operador"
        Me.tlColunaNomeOperador.FieldName = "nome_operador"
        Me.tlColunaNomeOperador.Name = "tlColunaNomeOperador"
        Me.tlColunaNomeOperador.OptionsColumn.ShowCaption = True
        Me.tlColunaNomeOperador.Visible = True
        Me.tlColunaNomeOperador.VisibleIndex = 1
        '
        'tlColunaLog
        '
        Me.tlColunaLog.Caption = "Log"
        Me.tlColunaLog.FieldName = "log"
        Me.tlColunaLog.Name = "tlColunaLog"
        Me.tlColunaLog.Visible = True
        Me.tlColunaLog.VisibleIndex = 2
        '
        'tlColunaDataExcluido
        '
        Me.tlColunaDataExcluido.Caption = "Data"
        Me.tlColunaDataExcluido.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.tlColunaDataExcluido.FieldName = "datahora"
        Me.tlColunaDataExcluido.Name = "tlColunaDataExcluido"
        Me.tlColunaDataExcluido.OptionsColumn.ShowCaption = True
        Me.tlColunaDataExcluido.Visible = True
        Me.tlColunaDataExcluido.VisibleIndex = 0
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
        Me.RibbonControl1.Size = New System.Drawing.Size(949, 77)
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
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Id = 4
        Me.btnVoltar.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources.voltar
        Me.btnVoltar.Name = "btnVoltar"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Id = 5
        Me.lblEmpresa.ImageOptions.Image = CType(resources.GetObject("lblEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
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
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 636)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(949, 25)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.lblAlerta)
        Me.lcBase.Controls.Add(Me.tabHistorico)
        Me.lcBase.Controls.Add(Me.grdControlSubgrupo)
        Me.lcBase.Controls.Add(Me.grdControlDescontos)
        Me.lcBase.Controls.Add(Me.chkAplicarTodos)
        Me.lcBase.Controls.Add(Me.txtPercentualDesconto)
        Me.lcBase.Controls.Add(Me.cmbSubgrupo)
        Me.lcBase.Controls.Add(Me.txtDescricao)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciAlerta})
        Me.lcBase.Location = New System.Drawing.Point(0, 77)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(950, 386, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrpBase
        Me.lcBase.Size = New System.Drawing.Size(949, 559)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'lblAlerta
        '
        Me.lblAlerta.Image = Global.GwCadastro.My.Resources.Resources.alerta_16
        Me.lblAlerta.Location = New System.Drawing.Point(-32768, -32768)
        Me.lblAlerta.Name = "lblAlerta"
        Me.lblAlerta.Size = New System.Drawing.Size(42, 36)
        Me.lblAlerta.TabIndex = 11
        Me.lblAlerta.Visible = False
        '
        'tabHistorico
        '
        Me.tabHistorico.AllowCollapse = DevExpress.Utils.DefaultBoolean.[Default]
        Me.tabHistorico.Appearance.BackColor = System.Drawing.Color.White
        Me.tabHistorico.Appearance.Options.UseBackColor = True
        Me.tabHistorico.Controls.Add(Me.abaExcluidos)
        Me.tabHistorico.Location = New System.Drawing.Point(627, 104)
        Me.tabHistorico.Name = "tabHistorico"
        Me.tabHistorico.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.abaExcluidos})
        Me.tabHistorico.RegularSize = New System.Drawing.Size(298, 431)
        Me.tabHistorico.SelectedPage = Me.abaExcluidos
        Me.tabHistorico.Size = New System.Drawing.Size(298, 431)
        Me.tabHistorico.TabAlignment = DevExpress.XtraEditors.Alignment.Far
        Me.tabHistorico.TabIndex = 10
        Me.tabHistorico.Text = "TabPane1"
        '
        'abaExcluidos
        '
        Me.abaExcluidos.Appearance.BackColor = System.Drawing.Color.White
        Me.abaExcluidos.Appearance.Options.UseBackColor = True
        Me.abaExcluidos.Caption = "Histórico"
        Me.abaExcluidos.Controls.Add(Me.lcBaseHistoricoExcluido)
        Me.abaExcluidos.Name = "abaExcluidos"
        Me.abaExcluidos.Size = New System.Drawing.Size(298, 406)
        '
        'lcBaseHistoricoExcluido
        '
        Me.lcBaseHistoricoExcluido.AllowCustomization = False
        Me.lcBaseHistoricoExcluido.Controls.Add(Me.grdControlHistoricoExcluido)
        Me.lcBaseHistoricoExcluido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseHistoricoExcluido.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseHistoricoExcluido.Name = "lcBaseHistoricoExcluido"
        Me.lcBaseHistoricoExcluido.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseHistoricoExcluido.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseHistoricoExcluido.Root = Me.lcGrpBaseHistoricoExcluido
        Me.lcBaseHistoricoExcluido.Size = New System.Drawing.Size(298, 406)
        Me.lcBaseHistoricoExcluido.TabIndex = 0
        Me.lcBaseHistoricoExcluido.Text = "LayoutControl1"
        '
        'grdControlHistoricoExcluido
        '
        Me.grdControlHistoricoExcluido.Location = New System.Drawing.Point(12, 12)
        Me.grdControlHistoricoExcluido.MainView = Me.tlViewHistoricoExcluido
        Me.grdControlHistoricoExcluido.MenuManager = Me.RibbonControl1
        Me.grdControlHistoricoExcluido.Name = "grdControlHistoricoExcluido"
        Me.grdControlHistoricoExcluido.Size = New System.Drawing.Size(274, 382)
        Me.grdControlHistoricoExcluido.TabIndex = 10
        Me.grdControlHistoricoExcluido.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tlViewHistoricoExcluido})
        '
        'tlViewHistoricoExcluido
        '
        Me.tlViewHistoricoExcluido.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.tlColunaDataExcluido, Me.tlColunaNomeOperador, Me.tlColunaLog, Me.tlColunaTransacao})
        Me.tlViewHistoricoExcluido.ColumnSet.GroupColumn = Me.tlColunaTransacao
        Me.tlViewHistoricoExcluido.GridControl = Me.grdControlHistoricoExcluido
        Me.tlViewHistoricoExcluido.Name = "tlViewHistoricoExcluido"
        Me.tlViewHistoricoExcluido.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(12, 8, 12, 8)
        Me.tlViewHistoricoExcluido.OptionsTiles.IndentBetweenGroups = 0
        Me.tlViewHistoricoExcluido.OptionsTiles.IndentBetweenItems = 0
        Me.tlViewHistoricoExcluido.OptionsTiles.ItemSize = New System.Drawing.Size(248, 90)
        Me.tlViewHistoricoExcluido.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.tlViewHistoricoExcluido.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tlViewHistoricoExcluido.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.tlViewHistoricoExcluido.OptionsTiles.RowCount = 0
        Me.tlViewHistoricoExcluido.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.tlColunaTransacao, DevExpress.Data.ColumnSortOrder.Descending)})
        TableRowDefinition3.Length.Value = 28.0R
        TableRowDefinition4.Length.Value = 46.0R
        Me.tlViewHistoricoExcluido.TileColumns.Add(TableColumnDefinition3)
        Me.tlViewHistoricoExcluido.TileRows.Add(TableRowDefinition3)
        Me.tlViewHistoricoExcluido.TileRows.Add(TableRowDefinition4)
        TileViewItemElement2.Column = Me.tlColunaNomeOperador
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement2.Text = "tlColunaNomeOperador"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement3.Appearance.Normal.Options.UseTextOptions = True
        TileViewItemElement3.Appearance.Normal.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        TileViewItemElement3.Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        TileViewItemElement3.Column = Me.tlColunaLog
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement3.RowIndex = 1
        TileViewItemElement3.Text = "tlColunaLog"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        Me.tlViewHistoricoExcluido.TileTemplate.Add(TileViewItemElement2)
        Me.tlViewHistoricoExcluido.TileTemplate.Add(TileViewItemElement3)
        '
        'tlColunaTransacao
        '
        Me.tlColunaTransacao.Caption = "Transação"
        Me.tlColunaTransacao.FieldName = "transacao"
        Me.tlColunaTransacao.Name = "tlColunaTransacao"
        '
        'lcGrpBaseHistoricoExcluido
        '
        Me.lcGrpBaseHistoricoExcluido.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseHistoricoExcluido.GroupBordersVisible = False
        Me.lcGrpBaseHistoricoExcluido.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGrdHistoricoExcluido})
        Me.lcGrpBaseHistoricoExcluido.Name = "lcGrpBaseHistoricoExcluido"
        Me.lcGrpBaseHistoricoExcluido.Size = New System.Drawing.Size(298, 406)
        Me.lcGrpBaseHistoricoExcluido.TextVisible = False
        '
        'lciGrdHistoricoExcluido
        '
        Me.lciGrdHistoricoExcluido.Control = Me.grdControlHistoricoExcluido
        Me.lciGrdHistoricoExcluido.CustomizationFormText = "Lista de excluídos "
        Me.lciGrdHistoricoExcluido.Location = New System.Drawing.Point(0, 0)
        Me.lciGrdHistoricoExcluido.Name = "lciGrdHistoricoExcluido"
        Me.lciGrdHistoricoExcluido.Size = New System.Drawing.Size(278, 386)
        Me.lciGrdHistoricoExcluido.Text = "Historico"
        Me.lciGrdHistoricoExcluido.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdHistoricoExcluido.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrdHistoricoExcluido.TextVisible = False
        '
        'grdControlSubgrupo
        '
        Me.grdControlSubgrupo.Location = New System.Drawing.Point(326, 120)
        Me.grdControlSubgrupo.MainView = Me.grdViewSubgrupo
        Me.grdControlSubgrupo.MenuManager = Me.RibbonControl1
        Me.grdControlSubgrupo.Name = "grdControlSubgrupo"
        Me.grdControlSubgrupo.Size = New System.Drawing.Size(297, 415)
        Me.grdControlSubgrupo.TabIndex = 9
        Me.grdControlSubgrupo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSubgrupo})
        '
        'grdViewSubgrupo
        '
        Me.grdViewSubgrupo.GridControl = Me.grdControlSubgrupo
        Me.grdViewSubgrupo.Name = "grdViewSubgrupo"
        '
        'grdControlDescontos
        '
        Me.grdControlDescontos.Location = New System.Drawing.Point(24, 120)
        Me.grdControlDescontos.MainView = Me.grdViewDescontos
        Me.grdControlDescontos.MenuManager = Me.RibbonControl1
        Me.grdControlDescontos.Name = "grdControlDescontos"
        Me.grdControlDescontos.Size = New System.Drawing.Size(298, 415)
        Me.grdControlDescontos.TabIndex = 8
        Me.grdControlDescontos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewDescontos})
        '
        'grdViewDescontos
        '
        Me.grdViewDescontos.GridControl = Me.grdControlDescontos
        Me.grdViewDescontos.Name = "grdViewDescontos"
        '
        'chkAplicarTodos
        '
        Me.chkAplicarTodos.EnterMoveNextControl = True
        Me.chkAplicarTodos.Location = New System.Drawing.Point(775, 24)
        Me.chkAplicarTodos.MenuManager = Me.RibbonControl1
        Me.chkAplicarTodos.Name = "chkAplicarTodos"
        Me.chkAplicarTodos.Properties.Appearance.Options.UseTextOptions = True
        Me.chkAplicarTodos.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkAplicarTodos.Properties.Caption = "Aplicar desconto em todos os Subgrupos"
        Me.chkAplicarTodos.Size = New System.Drawing.Size(128, 30)
        Me.chkAplicarTodos.TabIndex = 1
        '
        'txtPercentualDesconto
        '
        Me.txtPercentualDesconto.Location = New System.Drawing.Point(661, 80)
        Me.txtPercentualDesconto.MenuManager = Me.RibbonControl1
        Me.txtPercentualDesconto.Name = "txtPercentualDesconto"
        Me.txtPercentualDesconto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPercentualDesconto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPercentualDesconto.Size = New System.Drawing.Size(264, 20)
        Me.txtPercentualDesconto.TabIndex = 3
        '
        'cmbSubgrupo
        '
        Me.cmbSubgrupo.EnterMoveNextControl = True
        Me.cmbSubgrupo.Location = New System.Drawing.Point(24, 80)
        Me.cmbSubgrupo.MenuManager = Me.RibbonControl1
        Me.cmbSubgrupo.Name = "cmbSubgrupo"
        Me.cmbSubgrupo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbSubgrupo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbSubgrupo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSubgrupo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSubgrupo.Size = New System.Drawing.Size(633, 20)
        Me.cmbSubgrupo.TabIndex = 2
        '
        'txtDescricao
        '
        Me.txtDescricao.EnterMoveNextControl = True
        Me.txtDescricao.Location = New System.Drawing.Point(24, 40)
        Me.txtDescricao.MenuManager = Me.RibbonControl1
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricao.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDescricao.Size = New System.Drawing.Size(747, 20)
        Me.txtDescricao.TabIndex = 0
        '
        'lciAlerta
        '
        Me.lciAlerta.Control = Me.lblAlerta
        Me.lciAlerta.Location = New System.Drawing.Point(751, 0)
        Me.lciAlerta.Name = "lciAlerta"
        Me.lciAlerta.Size = New System.Drawing.Size(46, 40)
        Me.lciAlerta.TextSize = New System.Drawing.Size(0, 0)
        Me.lciAlerta.TextVisible = False
        '
        'lcGrpBase
        '
        Me.lcGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBase.GroupBordersVisible = False
        Me.lcGrpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.lcGrpBase.Name = "Root"
        Me.lcGrpBase.Size = New System.Drawing.Size(949, 559)
        Me.lcGrpBase.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup1
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(929, 539)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTxtDescricao, Me.lciChkAplicarTodos, Me.lciTxtSubgrupo, Me.lciPorcentagemDesconto, Me.lciGrdListaDesconto, Me.lciGrdSubgrupo, Me.lciTabControlHistorico})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(905, 515)
        '
        'lciTxtDescricao
        '
        Me.lciTxtDescricao.Control = Me.txtDescricao
        Me.lciTxtDescricao.Location = New System.Drawing.Point(0, 0)
        Me.lciTxtDescricao.MaxSize = New System.Drawing.Size(751, 40)
        Me.lciTxtDescricao.MinSize = New System.Drawing.Size(751, 40)
        Me.lciTxtDescricao.Name = "lciTxtDescricao"
        Me.lciTxtDescricao.Size = New System.Drawing.Size(751, 40)
        Me.lciTxtDescricao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtDescricao.Text = "Descrição"
        Me.lciTxtDescricao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtDescricao.TextSize = New System.Drawing.Size(264, 13)
        '
        'lciChkAplicarTodos
        '
        Me.lciChkAplicarTodos.Control = Me.chkAplicarTodos
        Me.lciChkAplicarTodos.Location = New System.Drawing.Point(751, 0)
        Me.lciChkAplicarTodos.MaxSize = New System.Drawing.Size(132, 40)
        Me.lciChkAplicarTodos.MinSize = New System.Drawing.Size(132, 40)
        Me.lciChkAplicarTodos.Name = "lciChkAplicarTodos"
        Me.lciChkAplicarTodos.Size = New System.Drawing.Size(154, 40)
        Me.lciChkAplicarTodos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkAplicarTodos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkAplicarTodos.TextVisible = False
        '
        'lciTxtSubgrupo
        '
        Me.lciTxtSubgrupo.Control = Me.cmbSubgrupo
        Me.lciTxtSubgrupo.Location = New System.Drawing.Point(0, 40)
        Me.lciTxtSubgrupo.Name = "lciTxtSubgrupo"
        Me.lciTxtSubgrupo.Size = New System.Drawing.Size(637, 40)
        Me.lciTxtSubgrupo.Text = "Subgrupo"
        Me.lciTxtSubgrupo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtSubgrupo.TextSize = New System.Drawing.Size(264, 13)
        '
        'lciPorcentagemDesconto
        '
        Me.lciPorcentagemDesconto.Control = Me.txtPercentualDesconto
        Me.lciPorcentagemDesconto.Location = New System.Drawing.Point(637, 40)
        Me.lciPorcentagemDesconto.Name = "lciPorcentagemDesconto"
        Me.lciPorcentagemDesconto.Size = New System.Drawing.Size(268, 40)
        Me.lciPorcentagemDesconto.Text = "% Desconto"
        Me.lciPorcentagemDesconto.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPorcentagemDesconto.TextSize = New System.Drawing.Size(264, 13)
        '
        'lciGrdListaDesconto
        '
        Me.lciGrdListaDesconto.Control = Me.grdControlDescontos
        Me.lciGrdListaDesconto.Location = New System.Drawing.Point(0, 80)
        Me.lciGrdListaDesconto.Name = "lciGrdListaDesconto"
        Me.lciGrdListaDesconto.Size = New System.Drawing.Size(302, 435)
        Me.lciGrdListaDesconto.Text = "Lista de Descontos"
        Me.lciGrdListaDesconto.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdListaDesconto.TextSize = New System.Drawing.Size(264, 13)
        '
        'lciGrdSubgrupo
        '
        Me.lciGrdSubgrupo.Control = Me.grdControlSubgrupo
        Me.lciGrdSubgrupo.Location = New System.Drawing.Point(302, 80)
        Me.lciGrdSubgrupo.Name = "lciGrdSubgrupo"
        Me.lciGrdSubgrupo.Size = New System.Drawing.Size(301, 435)
        Me.lciGrdSubgrupo.Text = "Subgrupos neste desconto (Delete = Excluir Subgrupo)"
        Me.lciGrdSubgrupo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdSubgrupo.TextSize = New System.Drawing.Size(264, 13)
        '
        'lciTabControlHistorico
        '
        Me.lciTabControlHistorico.Control = Me.tabHistorico
        Me.lciTabControlHistorico.Location = New System.Drawing.Point(603, 80)
        Me.lciTabControlHistorico.Name = "lciTabControlHistorico"
        Me.lciTabControlHistorico.Size = New System.Drawing.Size(302, 435)
        Me.lciTabControlHistorico.Text = "Histórico"
        Me.lciTabControlHistorico.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTabControlHistorico.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTabControlHistorico.TextVisible = False
        '
        'frm_cadastro_produto_desconto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(949, 661)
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
        Me.Name = "frm_cadastro_produto_desconto"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Descontos"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.tabHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabHistorico.ResumeLayout(False)
        Me.abaExcluidos.ResumeLayout(False)
        CType(Me.lcBaseHistoricoExcluido, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseHistoricoExcluido.ResumeLayout(False)
        CType(Me.grdControlHistoricoExcluido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlViewHistoricoExcluido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBaseHistoricoExcluido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdHistoricoExcluido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlSubgrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSubgrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlDescontos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewDescontos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAplicarTodos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercentualDesconto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSubgrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAlerta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtDescricao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkAplicarTodos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtSubgrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPorcentagemDesconto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdListaDesconto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdSubgrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTabControlHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents grpBtnNovo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grpBtnGravar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grpBtnExcluir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grpBtnVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents chkAplicarTodos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtPercentualDesconto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbSubgrupo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtDescricao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcGrpBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tabHistorico As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents abaExcluidos As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents grdControlSubgrupo As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewSubgrupo As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlDescontos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewDescontos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lcBaseHistoricoExcluido As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents grdControlHistoricoExcluido As DevExpress.XtraGrid.GridControl
    Friend WithEvents tlViewHistoricoExcluido As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents lcGrpBaseHistoricoExcluido As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciGrdHistoricoExcluido As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tlColunaDataExcluido As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tlColunaNomeOperador As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblAlerta As System.Windows.Forms.Label
    Friend WithEvents lciAlerta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tlColunaLog As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tlColunaTransacao As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciTxtDescricao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciChkAplicarTodos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTxtSubgrupo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPorcentagemDesconto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdListaDesconto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdSubgrupo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTabControlHistorico As DevExpress.XtraLayout.LayoutControlItem
End Class
