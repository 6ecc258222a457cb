<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cadastro_grupo_subgrupo_ordenacao
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_grupo_subgrupo_ordenacao))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement6 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.subgrupo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.check = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.backColor = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.forecolor = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.categoriaEcommerce = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.TaskbarAssistant1 = New DevExpress.Utils.Taskbar.TaskbarAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMarcarTodos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDesmarcarTodos = New DevExpress.XtraBars.BarButtonItem()
        Me.pgbStatusLoad = New DevExpress.XtraBars.BarEditItem()
        Me.barraDeProgresso = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.lblStatusOperacao = New DevExpress.XtraBars.BarStaticItem()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemRadioGroup1 = New DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.btbOrdemAsc = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOrdemDesc = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAddImagem = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRemoverImagem = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rbnBtnNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rnbBtnGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnBtnMarcarTodos = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnBtnDesmarcarTodos = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgBtnAddImagem = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgBtnRemoverImagem = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rnbGrpVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.rdoVisualizar = New DevExpress.XtraEditors.RadioGroup()
        Me.btnPintarQuadros = New DevExpress.XtraEditors.SimpleButton()
        Me.clrCorDaFonte = New DevExpress.XtraEditors.ColorEdit()
        Me.clrCorDeFundo = New DevExpress.XtraEditors.ColorEdit()
        Me.grdControlOrdenacao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewGrupoOrdenacao = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.grupo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.lcGrpOrdenacao = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCorDeFundo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCorDaFonte = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnPintarQuadros = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciVisualizar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdOrdenacao = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barraDeProgresso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemRadioGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.rdoVisualizar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clrCorDaFonte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clrCorDeFundo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlOrdenacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewGrupoOrdenacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpOrdenacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCorDeFundo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCorDaFonte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnPintarQuadros, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVisualizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdOrdenacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'subgrupo
        '
        Me.subgrupo.Caption = "Sub Grupo"
        Me.subgrupo.FieldName = "subgrupo"
        Me.subgrupo.Name = "subgrupo"
        Me.subgrupo.OptionsEditForm.StartNewRow = True
        Me.subgrupo.Visible = True
        Me.subgrupo.VisibleIndex = 0
        '
        'check
        '
        Me.check.Caption = "Check"
        Me.check.FieldName = "check"
        Me.check.Name = "check"
        Me.check.Visible = True
        Me.check.VisibleIndex = 2
        '
        'backColor
        '
        Me.backColor.Caption = "Back Color"
        Me.backColor.FieldName = "back_color"
        Me.backColor.Name = "backColor"
        Me.backColor.Visible = True
        Me.backColor.VisibleIndex = 3
        '
        'forecolor
        '
        Me.forecolor.Caption = "Cor da Fonte"
        Me.forecolor.FieldName = "fore_color"
        Me.forecolor.Name = "forecolor"
        Me.forecolor.Visible = True
        Me.forecolor.VisibleIndex = 4
        '
        'categoriaEcommerce
        '
        Me.categoriaEcommerce.AppearanceCell.Options.UseTextOptions = True
        Me.categoriaEcommerce.AppearanceCell.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.categoriaEcommerce.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.categoriaEcommerce.Caption = "Categoria E-commerce"
        Me.categoriaEcommerce.FieldName = "categoria_ecommerce"
        Me.categoriaEcommerce.Name = "categoriaEcommerce"
        Me.categoriaEcommerce.Visible = True
        Me.categoriaEcommerce.VisibleIndex = 5
        '
        'TaskbarAssistant1
        '
        Me.TaskbarAssistant1.ParentControl = Me
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnGravar, Me.btnVoltar, Me.lblEmpresa, Me.btnNovo, Me.btnMarcarTodos, Me.btnDesmarcarTodos, Me.pgbStatusLoad, Me.lblStatusOperacao, Me.BarEditItem1, Me.BarButtonItem1, Me.btbOrdemAsc, Me.btnOrdemDesc, Me.btnAddImagem, Me.btnRemoverImagem})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 16
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.barraDeProgresso, Me.RepositoryItemRadioGroup1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.ShowQatLocationSelector = False
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1016, 77)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Inserir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGravar.Id = 1
        Me.btnGravar.ImageOptions.LargeImage = My.Resources.Resources.save
        Me.btnGravar.Name = "btnGravar"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Id = 2
        Me.btnVoltar.ImageOptions.LargeImage = My.Resources.Resources.voltar
        Me.btnVoltar.Name = "btnVoltar"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Id = 3
        Me.lblEmpresa.ImageOptions.Image = CType(resources.GetObject("lblEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.lblEmpresa.ImageOptions.LargeImage = CType(resources.GetObject("lblEmpresa.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btnNovo.Id = 4
        Me.btnNovo.ImageOptions.LargeImage = My.Resources.Resources._new
        Me.btnNovo.Name = "btnNovo"
        '
        'btnMarcarTodos
        '
        Me.btnMarcarTodos.Caption = "Marcar Todos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btnMarcarTodos.Id = 5
        Me.btnMarcarTodos.ImageOptions.LargeImage = My.Resources.Resources.check
        Me.btnMarcarTodos.Name = "btnMarcarTodos"
        '
        'btnDesmarcarTodos
        '
        Me.btnDesmarcarTodos.Caption = "Desmarcar Todos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F8)"
        Me.btnDesmarcarTodos.Id = 6
        Me.btnDesmarcarTodos.ImageOptions.LargeImage = My.Resources.Resources.unCheck
        Me.btnDesmarcarTodos.Name = "btnDesmarcarTodos"
        '
        'pgbStatusLoad
        '
        Me.pgbStatusLoad.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.pgbStatusLoad.Edit = Me.barraDeProgresso
        Me.pgbStatusLoad.Id = 7
        Me.pgbStatusLoad.Name = "pgbStatusLoad"
        Me.pgbStatusLoad.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'barraDeProgresso
        '
        Me.barraDeProgresso.Name = "barraDeProgresso"
        '
        'lblStatusOperacao
        '
        Me.lblStatusOperacao.Caption = "Realizando Operação Aguade.."
        Me.lblStatusOperacao.Id = 9
        Me.lblStatusOperacao.Name = "lblStatusOperacao"
        Me.lblStatusOperacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarEditItem1
        '
        Me.BarEditItem1.Edit = Me.RepositoryItemRadioGroup1
        Me.BarEditItem1.Id = 10
        Me.BarEditItem1.Name = "BarEditItem1"
        '
        'RepositoryItemRadioGroup1
        '
        Me.RepositoryItemRadioGroup1.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "PDV"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "E-commerce")})
        Me.RepositoryItemRadioGroup1.ItemsLayout = DevExpress.XtraEditors.RadioGroupItemsLayout.Flow
        Me.RepositoryItemRadioGroup1.Name = "RepositoryItemRadioGroup1"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "E-commerce"
        Me.BarButtonItem1.Id = 11
        Me.BarButtonItem1.ImageOptions.LargeImage = My.Resources.Resources.ecommerce_32
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'btbOrdemAsc
        '
        Me.btbOrdemAsc.Caption = "Ordem" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ASC"
        Me.btbOrdemAsc.Id = 12
        Me.btbOrdemAsc.ImageOptions.Image = CType(resources.GetObject("btbOrdemAsc.ImageOptions.Image"), System.Drawing.Image)
        Me.btbOrdemAsc.ImageOptions.LargeImage = CType(resources.GetObject("btbOrdemAsc.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btbOrdemAsc.Name = "btbOrdemAsc"
        '
        'btnOrdemDesc
        '
        Me.btnOrdemDesc.Caption = "Ordem" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DESC"
        Me.btnOrdemDesc.Id = 13
        Me.btnOrdemDesc.ImageOptions.Image = CType(resources.GetObject("btnOrdemDesc.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOrdemDesc.ImageOptions.LargeImage = CType(resources.GetObject("btnOrdemDesc.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnOrdemDesc.Name = "btnOrdemDesc"
        '
        'btnAddImagem
        '
        Me.btnAddImagem.Caption = "Adicionar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Imagem"
        Me.btnAddImagem.Id = 14
        Me.btnAddImagem.ImageOptions.Image = CType(resources.GetObject("btnAddImagem.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAddImagem.ImageOptions.LargeImage = CType(resources.GetObject("btnAddImagem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnAddImagem.Name = "btnAddImagem"
        '
        'btnRemoverImagem
        '
        Me.btnRemoverImagem.Caption = "Remover" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Imagem"
        Me.btnRemoverImagem.Id = 15
        Me.btnRemoverImagem.ImageOptions.Image = CType(resources.GetObject("btnRemoverImagem.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRemoverImagem.ImageOptions.LargeImage = CType(resources.GetObject("btnRemoverImagem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnRemoverImagem.Name = "btnRemoverImagem"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rbnBtnNovo, Me.rnbBtnGravar, Me.rbnBtnMarcarTodos, Me.rbnBtnDesmarcarTodos, Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.rpgBtnAddImagem, Me.rpgBtnRemoverImagem, Me.rnbGrpVoltar})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'rbnBtnNovo
        '
        Me.rbnBtnNovo.AllowTextClipping = False
        Me.rbnBtnNovo.ItemLinks.Add(Me.btnNovo)
        Me.rbnBtnNovo.Name = "rbnBtnNovo"
        Me.rbnBtnNovo.ShowCaptionButton = False
        '
        'rnbBtnGravar
        '
        Me.rnbBtnGravar.AllowTextClipping = False
        Me.rnbBtnGravar.ItemLinks.Add(Me.btnGravar)
        Me.rnbBtnGravar.Name = "rnbBtnGravar"
        Me.rnbBtnGravar.ShowCaptionButton = False
        '
        'rbnBtnMarcarTodos
        '
        Me.rbnBtnMarcarTodos.AllowTextClipping = False
        Me.rbnBtnMarcarTodos.ItemLinks.Add(Me.btnMarcarTodos)
        Me.rbnBtnMarcarTodos.Name = "rbnBtnMarcarTodos"
        Me.rbnBtnMarcarTodos.ShowCaptionButton = False
        Me.rbnBtnMarcarTodos.Visible = False
        '
        'rbnBtnDesmarcarTodos
        '
        Me.rbnBtnDesmarcarTodos.AllowTextClipping = False
        Me.rbnBtnDesmarcarTodos.ItemLinks.Add(Me.btnDesmarcarTodos)
        Me.rbnBtnDesmarcarTodos.Name = "rbnBtnDesmarcarTodos"
        Me.rbnBtnDesmarcarTodos.ShowCaptionButton = False
        Me.rbnBtnDesmarcarTodos.Visible = False
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btbOrdemAsc)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnOrdemDesc)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'rpgBtnAddImagem
        '
        Me.rpgBtnAddImagem.AllowTextClipping = False
        Me.rpgBtnAddImagem.Enabled = False
        Me.rpgBtnAddImagem.ItemLinks.Add(Me.btnAddImagem)
        Me.rpgBtnAddImagem.Name = "rpgBtnAddImagem"
        Me.rpgBtnAddImagem.ShowCaptionButton = False
        '
        'rpgBtnRemoverImagem
        '
        Me.rpgBtnRemoverImagem.AllowTextClipping = False
        Me.rpgBtnRemoverImagem.Enabled = False
        Me.rpgBtnRemoverImagem.ItemLinks.Add(Me.btnRemoverImagem)
        Me.rpgBtnRemoverImagem.Name = "rpgBtnRemoverImagem"
        Me.rpgBtnRemoverImagem.ShowCaptionButton = False
        '
        'rnbGrpVoltar
        '
        Me.rnbGrpVoltar.AllowTextClipping = False
        Me.rnbGrpVoltar.ItemLinks.Add(Me.btnVoltar)
        Me.rnbGrpVoltar.Name = "rnbGrpVoltar"
        Me.rnbGrpVoltar.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.pgbStatusLoad)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblStatusOperacao)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 648)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1016, 25)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.rdoVisualizar)
        Me.lcBase.Controls.Add(Me.btnPintarQuadros)
        Me.lcBase.Controls.Add(Me.clrCorDaFonte)
        Me.lcBase.Controls.Add(Me.clrCorDeFundo)
        Me.lcBase.Controls.Add(Me.grdControlOrdenacao)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 77)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(468, 116, 650, 400))
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrpOrdenacao
        Me.lcBase.Size = New System.Drawing.Size(1016, 571)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'rdoVisualizar
        '
        Me.rdoVisualizar.Location = New System.Drawing.Point(743, 40)
        Me.rdoVisualizar.MenuManager = Me.RibbonControl1
        Me.rdoVisualizar.Name = "rdoVisualizar"
        Me.rdoVisualizar.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "PDV"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "E-commerce"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Tablet Mesa")})
        Me.rdoVisualizar.Size = New System.Drawing.Size(249, 25)
        Me.rdoVisualizar.TabIndex = 3
        '
        'btnPintarQuadros
        '
        Me.btnPintarQuadros.ImageOptions.Image = CType(resources.GetObject("btnPintarQuadros.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPintarQuadros.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPintarQuadros.Location = New System.Drawing.Point(699, 24)
        Me.btnPintarQuadros.Name = "btnPintarQuadros"
        Me.btnPintarQuadros.Size = New System.Drawing.Size(40, 40)
        ToolTipTitleItem1.Text = "Grupo e Subgrupo"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Aplicar cores ao subgrupo."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "GW"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.btnPintarQuadros.SuperTip = SuperToolTip1
        Me.btnPintarQuadros.TabIndex = 2
        '
        'clrCorDaFonte
        '
        Me.clrCorDaFonte.EditValue = System.Drawing.Color.Empty
        Me.clrCorDaFonte.Location = New System.Drawing.Point(364, 40)
        Me.clrCorDaFonte.MenuManager = Me.RibbonControl1
        Me.clrCorDaFonte.Name = "clrCorDaFonte"
        Me.clrCorDaFonte.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.clrCorDaFonte.Size = New System.Drawing.Size(331, 20)
        Me.clrCorDaFonte.TabIndex = 1
        '
        'clrCorDeFundo
        '
        Me.clrCorDeFundo.EditValue = System.Drawing.Color.Empty
        Me.clrCorDeFundo.Location = New System.Drawing.Point(24, 40)
        Me.clrCorDeFundo.MenuManager = Me.RibbonControl1
        Me.clrCorDeFundo.Name = "clrCorDeFundo"
        Me.clrCorDeFundo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.clrCorDeFundo.Size = New System.Drawing.Size(336, 20)
        Me.clrCorDeFundo.TabIndex = 0
        '
        'grdControlOrdenacao
        '
        Me.grdControlOrdenacao.Location = New System.Drawing.Point(24, 69)
        Me.grdControlOrdenacao.MainView = Me.grdViewGrupoOrdenacao
        Me.grdControlOrdenacao.MenuManager = Me.RibbonControl1
        Me.grdControlOrdenacao.Name = "grdControlOrdenacao"
        Me.grdControlOrdenacao.Size = New System.Drawing.Size(968, 478)
        Me.grdControlOrdenacao.TabIndex = 4
        Me.grdControlOrdenacao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewGrupoOrdenacao})
        '
        'grdViewGrupoOrdenacao
        '
        Me.grdViewGrupoOrdenacao.Appearance.EmptySpace.BackColor = System.Drawing.Color.White
        Me.grdViewGrupoOrdenacao.Appearance.EmptySpace.Options.UseBackColor = True
        Me.grdViewGrupoOrdenacao.Appearance.ItemHovered.Options.UseTextOptions = True
        Me.grdViewGrupoOrdenacao.Appearance.ItemHovered.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.grdViewGrupoOrdenacao.Appearance.ItemHovered.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.grdViewGrupoOrdenacao.Appearance.ItemNormal.Options.UseTextOptions = True
        Me.grdViewGrupoOrdenacao.Appearance.ItemNormal.TextOptions.Trimming = DevExpress.Utils.Trimming.Word
        Me.grdViewGrupoOrdenacao.Appearance.ItemNormal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.grdViewGrupoOrdenacao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewGrupoOrdenacao.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.subgrupo, Me.grupo, Me.check, Me.backColor, Me.forecolor, Me.categoriaEcommerce})
        Me.grdViewGrupoOrdenacao.ColumnSet.CheckedColumn = Me.check
        Me.grdViewGrupoOrdenacao.GridControl = Me.grdControlOrdenacao
        Me.grdViewGrupoOrdenacao.Name = "grdViewGrupoOrdenacao"
        Me.grdViewGrupoOrdenacao.OptionsTiles.AllowItemHover = True
        Me.grdViewGrupoOrdenacao.OptionsTiles.ItemSize = New System.Drawing.Size(100, 100)
        Me.grdViewGrupoOrdenacao.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.grdViewGrupoOrdenacao.OptionsTiles.RowCount = 0
        Me.grdViewGrupoOrdenacao.OptionsTiles.ShowGroupText = False
        Me.grdViewGrupoOrdenacao.TileColumns.Add(TableColumnDefinition1)
        Me.grdViewGrupoOrdenacao.TileRows.Add(TableRowDefinition1)
        TileViewItemElement1.Appearance.Hovered.Options.UseTextOptions = True
        TileViewItemElement1.Appearance.Hovered.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        TileViewItemElement1.Appearance.Normal.Options.UseTextOptions = True
        TileViewItemElement1.Appearance.Normal.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        TileViewItemElement1.Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        TileViewItemElement1.Appearance.Pressed.Options.UseTextOptions = True
        TileViewItemElement1.Appearance.Pressed.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        TileViewItemElement1.Appearance.Selected.Options.UseTextOptions = True
        TileViewItemElement1.Appearance.Selected.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        TileViewItemElement1.Appearance.Selected.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        TileViewItemElement1.Column = Me.subgrupo
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.StretchHorizontal = True
        TileViewItemElement1.Text = "subgrupo"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement2.Column = Me.check
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement2.Text = "check"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileViewItemElement2.TextVisible = False
        TileViewItemElement3.Column = Me.backColor
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement3.Text = "backColor"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.TextVisible = False
        TileViewItemElement4.Column = Me.forecolor
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement4.Text = "forecolor"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.TextVisible = False
        TileViewItemElement5.Column = Me.categoriaEcommerce
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement5.Text = "categoriaEcommerce"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement6.Text = "tlColunaSubgrupoOrdenacaoId"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.TextVisible = False
        Me.grdViewGrupoOrdenacao.TileTemplate.Add(TileViewItemElement1)
        Me.grdViewGrupoOrdenacao.TileTemplate.Add(TileViewItemElement2)
        Me.grdViewGrupoOrdenacao.TileTemplate.Add(TileViewItemElement3)
        Me.grdViewGrupoOrdenacao.TileTemplate.Add(TileViewItemElement4)
        Me.grdViewGrupoOrdenacao.TileTemplate.Add(TileViewItemElement5)
        Me.grdViewGrupoOrdenacao.TileTemplate.Add(TileViewItemElement6)
        '
        'grupo
        '
        Me.grupo.Caption = "Grupo"
        Me.grupo.FieldName = "grupo"
        Me.grupo.Name = "grupo"
        Me.grupo.Visible = True
        Me.grupo.VisibleIndex = 1
        '
        'lcGrpOrdenacao
        '
        Me.lcGrpOrdenacao.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpOrdenacao.GroupBordersVisible = False
        Me.lcGrpOrdenacao.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.lcGrpOrdenacao.Name = "Root"
        Me.lcGrpOrdenacao.Size = New System.Drawing.Size(1016, 571)
        Me.lcGrpOrdenacao.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup1
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(996, 551)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCorDeFundo, Me.lciCorDaFonte, Me.lciBtnPintarQuadros, Me.lciVisualizar, Me.lciGrdOrdenacao})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(972, 527)
        '
        'lciCorDeFundo
        '
        Me.lciCorDeFundo.Control = Me.clrCorDeFundo
        Me.lciCorDeFundo.Location = New System.Drawing.Point(0, 0)
        Me.lciCorDeFundo.Name = "lciCorDeFundo"
        Me.lciCorDeFundo.Size = New System.Drawing.Size(340, 45)
        Me.lciCorDeFundo.Text = "Cor de fundo"
        Me.lciCorDeFundo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCorDeFundo.TextSize = New System.Drawing.Size(63, 13)
        '
        'lciCorDaFonte
        '
        Me.lciCorDaFonte.Control = Me.clrCorDaFonte
        Me.lciCorDaFonte.Location = New System.Drawing.Point(340, 0)
        Me.lciCorDaFonte.Name = "lciCorDaFonte"
        Me.lciCorDaFonte.Size = New System.Drawing.Size(335, 45)
        Me.lciCorDaFonte.Text = "Cor da fonte"
        Me.lciCorDaFonte.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCorDaFonte.TextSize = New System.Drawing.Size(63, 13)
        '
        'lciBtnPintarQuadros
        '
        Me.lciBtnPintarQuadros.Control = Me.btnPintarQuadros
        Me.lciBtnPintarQuadros.Location = New System.Drawing.Point(675, 0)
        Me.lciBtnPintarQuadros.MaxSize = New System.Drawing.Size(44, 44)
        Me.lciBtnPintarQuadros.MinSize = New System.Drawing.Size(44, 44)
        Me.lciBtnPintarQuadros.Name = "lciBtnPintarQuadros"
        Me.lciBtnPintarQuadros.Size = New System.Drawing.Size(44, 45)
        Me.lciBtnPintarQuadros.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnPintarQuadros.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnPintarQuadros.TextVisible = False
        '
        'lciVisualizar
        '
        Me.lciVisualizar.Control = Me.rdoVisualizar
        Me.lciVisualizar.Location = New System.Drawing.Point(719, 0)
        Me.lciVisualizar.MinSize = New System.Drawing.Size(67, 45)
        Me.lciVisualizar.Name = "lciVisualizar"
        Me.lciVisualizar.Size = New System.Drawing.Size(253, 45)
        Me.lciVisualizar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciVisualizar.Text = "Visualizar"
        Me.lciVisualizar.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciVisualizar.TextSize = New System.Drawing.Size(63, 13)
        '
        'lciGrdOrdenacao
        '
        Me.lciGrdOrdenacao.Control = Me.grdControlOrdenacao
        Me.lciGrdOrdenacao.Location = New System.Drawing.Point(0, 45)
        Me.lciGrdOrdenacao.Name = "lciGrdOrdenacao"
        Me.lciGrdOrdenacao.Size = New System.Drawing.Size(972, 482)
        Me.lciGrdOrdenacao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrdOrdenacao.TextVisible = False
        '
        'frm_cadastro_grupo_subgrupo_ordenacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 673)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_cadastro_grupo_subgrupo_ordenacao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ordenação e cores"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barraDeProgresso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemRadioGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.rdoVisualizar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clrCorDaFonte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clrCorDeFundo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlOrdenacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewGrupoOrdenacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpOrdenacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCorDeFundo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCorDaFonte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnPintarQuadros, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciVisualizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdOrdenacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents TaskbarAssistant1 As DevExpress.Utils.Taskbar.TaskbarAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents grdControlOrdenacao As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewGrupoOrdenacao As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rnbBtnGravar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rnbGrpVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents subgrupo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents grupo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents clrCorDeFundo As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents clrCorDaFonte As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents btnPintarQuadros As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents check As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents backColor As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents forecolor As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbnBtnNovo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnMarcarTodos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbnBtnMarcarTodos As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnDesmarcarTodos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbnBtnDesmarcarTodos As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents pgbStatusLoad As DevExpress.XtraBars.BarEditItem
    Friend WithEvents barraDeProgresso As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents lblStatusOperacao As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemRadioGroup1 As DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup
    Friend WithEvents rdoVisualizar As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents categoriaEcommerce As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciCorDeFundo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCorDaFonte As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnPintarQuadros As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciVisualizar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdOrdenacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btbOrdemAsc As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnOrdemDesc As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnAddImagem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgBtnAddImagem As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnRemoverImagem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgBtnRemoverImagem As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Public WithEvents lcGrpOrdenacao As DevExpress.XtraLayout.LayoutControlGroup
End Class
