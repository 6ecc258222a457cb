<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_clientes_cadastro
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_clientes_cadastro))
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.tlColunaNomeOperador = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tlColunaLog = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSair = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDesabilitar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.grpBtnNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.GrpBtnGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnExcluir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnDesabilitar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnSair = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.tbPnlHistorico = New DevExpress.XtraBars.Navigation.TabPane()
        Me.tabPgHistorico = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.grdControlHistorico = New DevExpress.XtraGrid.GridControl()
        Me.tlViewHistorico = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.tlColunaIdTansacao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.grdControlCliente = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCliente = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grpLcBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGrdCliente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciHistorico = New DevExpress.XtraLayout.LayoutControlItem()
        Me.vsmClientes = New DevExpress.Data.VirtualServerModeSource()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.tbPnlHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPnlHistorico.SuspendLayout()
        Me.tabPgHistorico.SuspendLayout()
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlViewHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpLcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vsmClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlColunaNomeOperador
        '
        Me.tlColunaNomeOperador.Caption = "Operador"
        Me.tlColunaNomeOperador.FieldName = "nome_operador"
        Me.tlColunaNomeOperador.Name = "tlColunaNomeOperador"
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
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnExcluir, Me.btnSair, Me.lblEmpresa, Me.btnGravar, Me.btnDesabilitar})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 8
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
        Me.btnNovo.Name = "btnNovo"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        Me.btnExcluir.Id = 3
        Me.btnExcluir.ImageOptions.LargeImage = My.Resources.Resources.excluir
        Me.btnExcluir.Name = "btnExcluir"
        '
        'btnSair
        '
        Me.btnSair.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnSair.Id = 4
        Me.btnSair.ImageOptions.LargeImage = My.Resources.Resources.voltar
        Me.btnSair.Name = "btnSair"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Id = 5
        Me.lblEmpresa.ImageOptions.Image = CType(resources.GetObject("lblEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.lblEmpresa.ImageOptions.LargeImage = CType(resources.GetObject("lblEmpresa.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Alterar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGravar.Id = 6
        Me.btnGravar.ImageOptions.LargeImage = My.Resources.Resources.edit
        Me.btnGravar.Name = "btnGravar"
        '
        'btnDesabilitar
        '
        Me.btnDesabilitar.Caption = "Desabilitar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btnDesabilitar.Id = 7
        Me.btnDesabilitar.ImageOptions.LargeImage = My.Resources.Resources.desabilitarUsuario
        Me.btnDesabilitar.LargeWidth = 70
        Me.btnDesabilitar.Name = "btnDesabilitar"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.grpBtnNovo, Me.GrpBtnGravar, Me.grpBtnExcluir, Me.grpBtnDesabilitar, Me.grpBtnSair})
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
        'GrpBtnGravar
        '
        Me.GrpBtnGravar.AllowTextClipping = False
        Me.GrpBtnGravar.ItemLinks.Add(Me.btnGravar)
        Me.GrpBtnGravar.Name = "GrpBtnGravar"
        Me.GrpBtnGravar.ShowCaptionButton = False
        '
        'grpBtnExcluir
        '
        Me.grpBtnExcluir.AllowTextClipping = False
        Me.grpBtnExcluir.ItemLinks.Add(Me.btnExcluir)
        Me.grpBtnExcluir.Name = "grpBtnExcluir"
        Me.grpBtnExcluir.ShowCaptionButton = False
        '
        'grpBtnDesabilitar
        '
        Me.grpBtnDesabilitar.AllowTextClipping = False
        Me.grpBtnDesabilitar.ItemLinks.Add(Me.btnDesabilitar)
        Me.grpBtnDesabilitar.Name = "grpBtnDesabilitar"
        Me.grpBtnDesabilitar.ShowCaptionButton = False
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
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 636)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.tbPnlHistorico)
        Me.lcBase.Controls.Add(Me.grdControlCliente)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 77)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(950, 386, 650, 400))
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.grpLcBase
        Me.lcBase.Size = New System.Drawing.Size(1008, 559)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'tbPnlHistorico
        '
        Me.tbPnlHistorico.AllowCollapse = DevExpress.Utils.DefaultBoolean.[Default]
        Me.tbPnlHistorico.Controls.Add(Me.tabPgHistorico)
        Me.tbPnlHistorico.Location = New System.Drawing.Point(698, 24)
        Me.tbPnlHistorico.Name = "tbPnlHistorico"
        Me.tbPnlHistorico.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.tabPgHistorico})
        Me.tbPnlHistorico.RegularSize = New System.Drawing.Size(286, 511)
        Me.tbPnlHistorico.SelectedPage = Me.tabPgHistorico
        Me.tbPnlHistorico.Size = New System.Drawing.Size(286, 511)
        Me.tbPnlHistorico.TabAlignment = DevExpress.XtraEditors.Alignment.Center
        Me.tbPnlHistorico.TabIndex = 5
        Me.tbPnlHistorico.Text = "TabPane1"
        '
        'tabPgHistorico
        '
        Me.tabPgHistorico.Caption = "Historico"
        Me.tabPgHistorico.Controls.Add(Me.grdControlHistorico)
        Me.tabPgHistorico.Name = "tabPgHistorico"
        Me.tabPgHistorico.Size = New System.Drawing.Size(286, 486)
        '
        'grdControlHistorico
        '
        Me.grdControlHistorico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlHistorico.Location = New System.Drawing.Point(0, 0)
        Me.grdControlHistorico.MainView = Me.tlViewHistorico
        Me.grdControlHistorico.MenuManager = Me.RibbonControl1
        Me.grdControlHistorico.Name = "grdControlHistorico"
        Me.grdControlHistorico.Size = New System.Drawing.Size(286, 486)
        Me.grdControlHistorico.TabIndex = 0
        Me.grdControlHistorico.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tlViewHistorico})
        '
        'tlViewHistorico
        '
        Me.tlViewHistorico.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.tlColunaIdTansacao, Me.tlColunaNomeOperador, Me.tlColunaLog})
        Me.tlViewHistorico.ColumnSet.GroupColumn = Me.tlColunaIdTansacao
        Me.tlViewHistorico.GridControl = Me.grdControlHistorico
        Me.tlViewHistorico.Name = "tlViewHistorico"
        Me.tlViewHistorico.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(12, 8, 12, 8)
        Me.tlViewHistorico.OptionsTiles.IndentBetweenGroups = 0
        Me.tlViewHistorico.OptionsTiles.IndentBetweenItems = 0
        Me.tlViewHistorico.OptionsTiles.ItemSize = New System.Drawing.Size(248, 100)
        Me.tlViewHistorico.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.tlViewHistorico.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tlViewHistorico.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.tlViewHistorico.OptionsTiles.RowCount = 0
        Me.tlViewHistorico.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.tlColunaIdTansacao, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.tlViewHistorico.TileColumns.Add(TableColumnDefinition1)
        TableRowDefinition1.Length.Value = 27.0R
        TableRowDefinition2.Length.Value = 57.0R
        Me.tlViewHistorico.TileRows.Add(TableRowDefinition1)
        Me.tlViewHistorico.TileRows.Add(TableRowDefinition2)
        TileViewItemElement1.Column = Me.tlColunaNomeOperador
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.Text = "tlColunaNomeOperador"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement2.Column = Me.tlColunaLog
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement2.RowIndex = 1
        TileViewItemElement2.Text = "tlColunaLog"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        Me.tlViewHistorico.TileTemplate.Add(TileViewItemElement1)
        Me.tlViewHistorico.TileTemplate.Add(TileViewItemElement2)
        '
        'tlColunaIdTansacao
        '
        Me.tlColunaIdTansacao.Caption = "Id Tansação"
        Me.tlColunaIdTansacao.FieldName = "transacao"
        Me.tlColunaIdTansacao.Name = "tlColunaIdTansacao"
        Me.tlColunaIdTansacao.Visible = True
        Me.tlColunaIdTansacao.VisibleIndex = 0
        '
        'grdControlCliente
        '
        Me.grdControlCliente.Location = New System.Drawing.Point(24, 24)
        Me.grdControlCliente.MainView = Me.grdViewCliente
        Me.grdControlCliente.MenuManager = Me.RibbonControl1
        Me.grdControlCliente.Name = "grdControlCliente"
        Me.grdControlCliente.Size = New System.Drawing.Size(670, 511)
        Me.grdControlCliente.TabIndex = 4
        Me.grdControlCliente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCliente})
        '
        'grdViewCliente
        '
        Me.grdViewCliente.GridControl = Me.grdControlCliente
        Me.grdViewCliente.Name = "grdViewCliente"
        '
        'grpLcBase
        '
        Me.grpLcBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.grpLcBase.GroupBordersVisible = False
        Me.grpLcBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.grpLcBase.Name = "Root"
        Me.grpLcBase.Size = New System.Drawing.Size(1008, 559)
        Me.grpLcBase.TextVisible = False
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
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGrdCliente, Me.lciHistorico})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(964, 515)
        '
        'lciGrdCliente
        '
        Me.lciGrdCliente.Control = Me.grdControlCliente
        Me.lciGrdCliente.Location = New System.Drawing.Point(0, 0)
        Me.lciGrdCliente.Name = "lciGrdCliente"
        Me.lciGrdCliente.Size = New System.Drawing.Size(674, 515)
        Me.lciGrdCliente.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrdCliente.TextVisible = False
        '
        'lciHistorico
        '
        Me.lciHistorico.Control = Me.tbPnlHistorico
        Me.lciHistorico.Location = New System.Drawing.Point(674, 0)
        Me.lciHistorico.MaxSize = New System.Drawing.Size(290, 0)
        Me.lciHistorico.MinSize = New System.Drawing.Size(290, 24)
        Me.lciHistorico.Name = "lciHistorico"
        Me.lciHistorico.Size = New System.Drawing.Size(290, 515)
        Me.lciHistorico.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciHistorico.TextLocation = DevExpress.Utils.Locations.Right
        Me.lciHistorico.TextSize = New System.Drawing.Size(0, 0)
        Me.lciHistorico.TextVisible = False
        '
        'vsmClientes
        '
        '
        'frm_clientes_cadastro
        '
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
        Me.Name = "frm_clientes_cadastro"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Clientes"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.tbPnlHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPnlHistorico.ResumeLayout(False)
        Me.tabPgHistorico.ResumeLayout(False)
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlViewHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpLcBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vsmClientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents grpBtnNovo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSair As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnExcluir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grpBtnSair As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents tbPnlHistorico As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents tabPgHistorico As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents grdControlCliente As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewCliente As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grpLcBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlHistorico As DevExpress.XtraGrid.GridControl
    Friend WithEvents tlViewHistorico As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GrpBtnGravar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnDesabilitar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnDesabilitar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents tlColunaIdTansacao As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tlColunaNomeOperador As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tlColunaLog As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents vsmClientes As DevExpress.Data.VirtualServerModeSource
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciGrdCliente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciHistorico As DevExpress.XtraLayout.LayoutControlItem
End Class
