<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cadastro_produto_ordenacao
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_produto_ordenacao))
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement6 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement7 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.tlColunaDescricaoProduto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tlColunaCorFundo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tlColunaCorFonte = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tlColunaCheck = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tlColunaOrdemProduto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tlColunaOrdemApp = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tlColunaCodigoProduto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.pgrBarProdutoOrdenacao = New DevExpress.XtraBars.BarEditItem()
        Me.rpPgrBarProdutoOrdenacao = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.lblStatusOperacao = New DevExpress.XtraBars.BarStaticItem()
        Me.btnOrdemAsc = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOrdemDesc = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.grpBtnNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBaseProdutoOrdenacao = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFiltrarProdutos = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbSubgrupo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbGrupo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.rdoVisualizar = New DevExpress.XtraEditors.RadioGroup()
        Me.btnPintarProduto = New DevExpress.XtraEditors.SimpleButton()
        Me.clrCorDaFonte = New DevExpress.XtraEditors.ColorEdit()
        Me.clrCorDeFundo = New DevExpress.XtraEditors.ColorEdit()
        Me.grdControlProdutoOrdenacao = New DevExpress.XtraGrid.GridControl()
        Me.tlViewProdutoOrdenacao = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.lcBaseGrpProdutoOrdenacao = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGrupo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSubgrupo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFiltrarProdutos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCorDeFundo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCorDaFonte = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnPintarProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciRdoVisualizar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdControlProdutoOrdenacao = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rpPgrBarProdutoOrdenacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseProdutoOrdenacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseProdutoOrdenacao.SuspendLayout()
        CType(Me.cmbSubgrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoVisualizar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clrCorDaFonte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clrCorDeFundo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutoOrdenacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlViewProdutoOrdenacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseGrpProdutoOrdenacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSubgrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFiltrarProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCorDeFundo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCorDaFonte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnPintarProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRdoVisualizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdControlProdutoOrdenacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlColunaDescricaoProduto
        '
        Me.tlColunaDescricaoProduto.AppearanceCell.Options.UseTextOptions = True
        Me.tlColunaDescricaoProduto.AppearanceCell.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.tlColunaDescricaoProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.tlColunaDescricaoProduto.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.tlColunaDescricaoProduto.Caption = "Descrição"
        Me.tlColunaDescricaoProduto.FieldName = "descricao"
        Me.tlColunaDescricaoProduto.Name = "tlColunaDescricaoProduto"
        Me.tlColunaDescricaoProduto.Visible = True
        Me.tlColunaDescricaoProduto.VisibleIndex = 0
        '
        'tlColunaCorFundo
        '
        Me.tlColunaCorFundo.Caption = "Cor de Fundo"
        Me.tlColunaCorFundo.FieldName = "cor_fundo"
        Me.tlColunaCorFundo.Name = "tlColunaCorFundo"
        '
        'tlColunaCorFonte
        '
        Me.tlColunaCorFonte.Caption = "Cor da fonte"
        Me.tlColunaCorFonte.FieldName = "cor_fonte"
        Me.tlColunaCorFonte.Name = "tlColunaCorFonte"
        '
        'tlColunaCheck
        '
        Me.tlColunaCheck.Caption = "Check"
        Me.tlColunaCheck.FieldName = "check"
        Me.tlColunaCheck.Name = "tlColunaCheck"
        '
        'tlColunaOrdemProduto
        '
        Me.tlColunaOrdemProduto.Caption = "Ordem Produto"
        Me.tlColunaOrdemProduto.FieldName = "ordem_produto"
        Me.tlColunaOrdemProduto.Name = "tlColunaOrdemProduto"
        '
        'tlColunaOrdemApp
        '
        Me.tlColunaOrdemApp.Caption = "Ordem App"
        Me.tlColunaOrdemApp.FieldName = "ordem_app"
        Me.tlColunaOrdemApp.Name = "tlColunaOrdemApp"
        '
        'tlColunaCodigoProduto
        '
        Me.tlColunaCodigoProduto.Caption = "Código"
        Me.tlColunaCodigoProduto.FieldName = "codigo"
        Me.tlColunaCodigoProduto.Name = "tlColunaCodigoProduto"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnGravar, Me.btnVoltar, Me.pgrBarProdutoOrdenacao, Me.lblEmpresa, Me.lblStatusOperacao, Me.btnOrdemAsc, Me.btnOrdemDesc})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 9
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.rpPgrBarProdutoOrdenacao})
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
        'pgrBarProdutoOrdenacao
        '
        Me.pgrBarProdutoOrdenacao.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.pgrBarProdutoOrdenacao.Edit = Me.rpPgrBarProdutoOrdenacao
        Me.pgrBarProdutoOrdenacao.Id = 4
        Me.pgrBarProdutoOrdenacao.Name = "pgrBarProdutoOrdenacao"
        Me.pgrBarProdutoOrdenacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'rpPgrBarProdutoOrdenacao
        '
        Me.rpPgrBarProdutoOrdenacao.Name = "rpPgrBarProdutoOrdenacao"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Id = 5
        Me.lblEmpresa.ImageOptions.Image = CType(resources.GetObject("lblEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        '
        'lblStatusOperacao
        '
        Me.lblStatusOperacao.Caption = "Realizando Operação Aguarde..."
        Me.lblStatusOperacao.Id = 6
        Me.lblStatusOperacao.Name = "lblStatusOperacao"
        Me.lblStatusOperacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnOrdemAsc
        '
        Me.btnOrdemAsc.Caption = "Ordem" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ASC"
        Me.btnOrdemAsc.Id = 7
        Me.btnOrdemAsc.ImageOptions.Image = CType(resources.GetObject("btnOrdemAsc.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOrdemAsc.ImageOptions.LargeImage = CType(resources.GetObject("btnOrdemAsc.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnOrdemAsc.Name = "btnOrdemAsc"
        '
        'btnOrdemDesc
        '
        Me.btnOrdemDesc.Caption = "Ordem" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DESC"
        Me.btnOrdemDesc.Id = 8
        Me.btnOrdemDesc.ImageOptions.Image = CType(resources.GetObject("btnOrdemDesc.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOrdemDesc.ImageOptions.LargeImage = CType(resources.GetObject("btnOrdemDesc.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnOrdemDesc.Name = "btnOrdemDesc"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.grpBtnNovo, Me.grpBtnGravar, Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.grpBtnVoltar})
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
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnOrdemAsc)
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
        'grpBtnVoltar
        '
        Me.grpBtnVoltar.AllowTextClipping = False
        Me.grpBtnVoltar.ItemLinks.Add(Me.btnVoltar)
        Me.grpBtnVoltar.Name = "grpBtnVoltar"
        Me.grpBtnVoltar.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.pgrBarProdutoOrdenacao)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblStatusOperacao)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 646)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1016, 27)
        '
        'lcBaseProdutoOrdenacao
        '
        Me.lcBaseProdutoOrdenacao.AllowCustomization = False
        Me.lcBaseProdutoOrdenacao.Controls.Add(Me.btnFiltrarProdutos)
        Me.lcBaseProdutoOrdenacao.Controls.Add(Me.cmbSubgrupo)
        Me.lcBaseProdutoOrdenacao.Controls.Add(Me.cmbGrupo)
        Me.lcBaseProdutoOrdenacao.Controls.Add(Me.rdoVisualizar)
        Me.lcBaseProdutoOrdenacao.Controls.Add(Me.btnPintarProduto)
        Me.lcBaseProdutoOrdenacao.Controls.Add(Me.clrCorDaFonte)
        Me.lcBaseProdutoOrdenacao.Controls.Add(Me.clrCorDeFundo)
        Me.lcBaseProdutoOrdenacao.Controls.Add(Me.grdControlProdutoOrdenacao)
        Me.lcBaseProdutoOrdenacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseProdutoOrdenacao.Location = New System.Drawing.Point(0, 77)
        Me.lcBaseProdutoOrdenacao.Name = "lcBaseProdutoOrdenacao"
        Me.lcBaseProdutoOrdenacao.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(273, 144, 650, 400))
        Me.lcBaseProdutoOrdenacao.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseProdutoOrdenacao.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseProdutoOrdenacao.Root = Me.lcBaseGrpProdutoOrdenacao
        Me.lcBaseProdutoOrdenacao.Size = New System.Drawing.Size(1016, 569)
        Me.lcBaseProdutoOrdenacao.TabIndex = 2
        Me.lcBaseProdutoOrdenacao.Text = "LayoutControl1"
        '
        'btnFiltrarProdutos
        '
        Me.btnFiltrarProdutos.ImageOptions.Image = CType(resources.GetObject("btnFiltrarProdutos.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFiltrarProdutos.Location = New System.Drawing.Point(432, 24)
        Me.btnFiltrarProdutos.Name = "btnFiltrarProdutos"
        Me.btnFiltrarProdutos.Size = New System.Drawing.Size(36, 36)
        Me.btnFiltrarProdutos.TabIndex = 11
        '
        'cmbSubgrupo
        '
        Me.cmbSubgrupo.Location = New System.Drawing.Point(228, 40)
        Me.cmbSubgrupo.MenuManager = Me.RibbonControl1
        Me.cmbSubgrupo.Name = "cmbSubgrupo"
        Me.cmbSubgrupo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbSubgrupo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbSubgrupo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSubgrupo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSubgrupo.Size = New System.Drawing.Size(200, 20)
        Me.cmbSubgrupo.TabIndex = 10
        '
        'cmbGrupo
        '
        Me.cmbGrupo.Location = New System.Drawing.Point(24, 40)
        Me.cmbGrupo.MenuManager = Me.RibbonControl1
        Me.cmbGrupo.Name = "cmbGrupo"
        Me.cmbGrupo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbGrupo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbGrupo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGrupo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbGrupo.Size = New System.Drawing.Size(200, 20)
        Me.cmbGrupo.TabIndex = 9
        '
        'rdoVisualizar
        '
        Me.rdoVisualizar.EditValue = True
        Me.rdoVisualizar.Location = New System.Drawing.Point(832, 80)
        Me.rdoVisualizar.MenuManager = Me.RibbonControl1
        Me.rdoVisualizar.Name = "rdoVisualizar"
        Me.rdoVisualizar.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "PDV"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Ecommerce")})
        Me.rdoVisualizar.Size = New System.Drawing.Size(160, 25)
        Me.rdoVisualizar.TabIndex = 8
        '
        'btnPintarProduto
        '
        Me.btnPintarProduto.ImageOptions.Image = CType(resources.GetObject("btnPintarProduto.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPintarProduto.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnPintarProduto.Location = New System.Drawing.Point(792, 64)
        Me.btnPintarProduto.Name = "btnPintarProduto"
        Me.btnPintarProduto.Size = New System.Drawing.Size(36, 36)
        Me.btnPintarProduto.TabIndex = 7
        '
        'clrCorDaFonte
        '
        Me.clrCorDaFonte.EditValue = System.Drawing.Color.Empty
        Me.clrCorDaFonte.Location = New System.Drawing.Point(445, 80)
        Me.clrCorDaFonte.MenuManager = Me.RibbonControl1
        Me.clrCorDaFonte.Name = "clrCorDaFonte"
        Me.clrCorDaFonte.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.clrCorDaFonte.Size = New System.Drawing.Size(343, 20)
        Me.clrCorDaFonte.TabIndex = 6
        '
        'clrCorDeFundo
        '
        Me.clrCorDeFundo.EditValue = System.Drawing.Color.Empty
        Me.clrCorDeFundo.Location = New System.Drawing.Point(24, 80)
        Me.clrCorDeFundo.MenuManager = Me.RibbonControl1
        Me.clrCorDeFundo.Name = "clrCorDeFundo"
        Me.clrCorDeFundo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.clrCorDeFundo.Size = New System.Drawing.Size(417, 20)
        Me.clrCorDeFundo.TabIndex = 5
        '
        'grdControlProdutoOrdenacao
        '
        Me.grdControlProdutoOrdenacao.Location = New System.Drawing.Point(24, 109)
        Me.grdControlProdutoOrdenacao.MainView = Me.tlViewProdutoOrdenacao
        Me.grdControlProdutoOrdenacao.MenuManager = Me.RibbonControl1
        Me.grdControlProdutoOrdenacao.Name = "grdControlProdutoOrdenacao"
        Me.grdControlProdutoOrdenacao.Size = New System.Drawing.Size(968, 436)
        Me.grdControlProdutoOrdenacao.TabIndex = 4
        Me.grdControlProdutoOrdenacao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tlViewProdutoOrdenacao})
        '
        'tlViewProdutoOrdenacao
        '
        Me.tlViewProdutoOrdenacao.Appearance.EmptySpace.BackColor = System.Drawing.Color.White
        Me.tlViewProdutoOrdenacao.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tlViewProdutoOrdenacao.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.tlColunaDescricaoProduto, Me.tlColunaCorFundo, Me.tlColunaCorFonte, Me.tlColunaCheck, Me.tlColunaOrdemProduto, Me.tlColunaOrdemApp, Me.tlColunaCodigoProduto})
        Me.tlViewProdutoOrdenacao.ColumnSet.CheckedColumn = Me.tlColunaCheck
        Me.tlViewProdutoOrdenacao.GridControl = Me.grdControlProdutoOrdenacao
        Me.tlViewProdutoOrdenacao.Name = "tlViewProdutoOrdenacao"
        Me.tlViewProdutoOrdenacao.OptionsTiles.ItemSize = New System.Drawing.Size(80, 80)
        Me.tlViewProdutoOrdenacao.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tlViewProdutoOrdenacao.OptionsTiles.RowCount = 0
        Me.tlViewProdutoOrdenacao.TileColumns.Add(TableColumnDefinition1)
        Me.tlViewProdutoOrdenacao.TileRows.Add(TableRowDefinition1)
        TileViewItemElement1.Appearance.Normal.Options.UseTextOptions = True
        TileViewItemElement1.Appearance.Normal.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        TileViewItemElement1.Column = Me.tlColunaDescricaoProduto
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.Text = "tlColunaDescricaoProduto"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement2.Column = Me.tlColunaCorFundo
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement2.Text = "tlColunaCorFundo"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.TextVisible = False
        TileViewItemElement3.Column = Me.tlColunaCorFonte
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement3.Text = "tlColunaCorFonte"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.Column = Me.tlColunaCheck
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement4.Text = "tlColunaCheck"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.Column = Me.tlColunaOrdemProduto
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement5.Text = "tlColunaOrdemProduto"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.Column = Me.tlColunaOrdemApp
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement6.Text = "tlColunaOrdemApp"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement7.Column = Me.tlColunaCodigoProduto
        TileViewItemElement7.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement7.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement7.Text = "tlColunaCodigoProduto"
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.tlViewProdutoOrdenacao.TileTemplate.Add(TileViewItemElement1)
        Me.tlViewProdutoOrdenacao.TileTemplate.Add(TileViewItemElement2)
        Me.tlViewProdutoOrdenacao.TileTemplate.Add(TileViewItemElement3)
        Me.tlViewProdutoOrdenacao.TileTemplate.Add(TileViewItemElement4)
        Me.tlViewProdutoOrdenacao.TileTemplate.Add(TileViewItemElement5)
        Me.tlViewProdutoOrdenacao.TileTemplate.Add(TileViewItemElement6)
        Me.tlViewProdutoOrdenacao.TileTemplate.Add(TileViewItemElement7)
        '
        'lcBaseGrpProdutoOrdenacao
        '
        Me.lcBaseGrpProdutoOrdenacao.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcBaseGrpProdutoOrdenacao.GroupBordersVisible = False
        Me.lcBaseGrpProdutoOrdenacao.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.lcBaseGrpProdutoOrdenacao.Name = "Root"
        Me.lcBaseGrpProdutoOrdenacao.Size = New System.Drawing.Size(1016, 569)
        Me.lcBaseGrpProdutoOrdenacao.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup1
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(996, 549)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGrupo, Me.lciSubgrupo, Me.lciBtnFiltrarProdutos, Me.lciCorDeFundo, Me.lciCorDaFonte, Me.lciBtnPintarProduto, Me.lciRdoVisualizar, Me.lciGrdControlProdutoOrdenacao})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(972, 525)
        '
        'lciGrupo
        '
        Me.lciGrupo.Control = Me.cmbGrupo
        Me.lciGrupo.Location = New System.Drawing.Point(0, 0)
        Me.lciGrupo.MaxSize = New System.Drawing.Size(204, 40)
        Me.lciGrupo.MinSize = New System.Drawing.Size(204, 40)
        Me.lciGrupo.Name = "lciGrupo"
        Me.lciGrupo.Size = New System.Drawing.Size(204, 40)
        Me.lciGrupo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrupo.Text = "Grupo"
        Me.lciGrupo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrupo.TextSize = New System.Drawing.Size(63, 13)
        '
        'lciSubgrupo
        '
        Me.lciSubgrupo.Control = Me.cmbSubgrupo
        Me.lciSubgrupo.Location = New System.Drawing.Point(204, 0)
        Me.lciSubgrupo.MaxSize = New System.Drawing.Size(204, 40)
        Me.lciSubgrupo.MinSize = New System.Drawing.Size(204, 40)
        Me.lciSubgrupo.Name = "lciSubgrupo"
        Me.lciSubgrupo.Size = New System.Drawing.Size(204, 40)
        Me.lciSubgrupo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSubgrupo.Text = "Subgrupo"
        Me.lciSubgrupo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSubgrupo.TextSize = New System.Drawing.Size(63, 13)
        '
        'lciBtnFiltrarProdutos
        '
        Me.lciBtnFiltrarProdutos.Control = Me.btnFiltrarProdutos
        Me.lciBtnFiltrarProdutos.Location = New System.Drawing.Point(408, 0)
        Me.lciBtnFiltrarProdutos.MaxSize = New System.Drawing.Size(40, 40)
        Me.lciBtnFiltrarProdutos.MinSize = New System.Drawing.Size(40, 40)
        Me.lciBtnFiltrarProdutos.Name = "lciBtnFiltrarProdutos"
        Me.lciBtnFiltrarProdutos.Size = New System.Drawing.Size(564, 40)
        Me.lciBtnFiltrarProdutos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFiltrarProdutos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFiltrarProdutos.TextVisible = False
        '
        'lciCorDeFundo
        '
        Me.lciCorDeFundo.Control = Me.clrCorDeFundo
        Me.lciCorDeFundo.Location = New System.Drawing.Point(0, 40)
        Me.lciCorDeFundo.MinSize = New System.Drawing.Size(67, 40)
        Me.lciCorDeFundo.Name = "lciCorDeFundo"
        Me.lciCorDeFundo.Size = New System.Drawing.Size(421, 45)
        Me.lciCorDeFundo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCorDeFundo.Text = "Cor de fundo"
        Me.lciCorDeFundo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCorDeFundo.TextSize = New System.Drawing.Size(63, 13)
        '
        'lciCorDaFonte
        '
        Me.lciCorDaFonte.Control = Me.clrCorDaFonte
        Me.lciCorDaFonte.Location = New System.Drawing.Point(421, 40)
        Me.lciCorDaFonte.MinSize = New System.Drawing.Size(67, 40)
        Me.lciCorDaFonte.Name = "lciCorDaFonte"
        Me.lciCorDaFonte.Size = New System.Drawing.Size(347, 45)
        Me.lciCorDaFonte.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCorDaFonte.Text = "Cor da fonte"
        Me.lciCorDaFonte.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCorDaFonte.TextSize = New System.Drawing.Size(63, 13)
        '
        'lciBtnPintarProduto
        '
        Me.lciBtnPintarProduto.Control = Me.btnPintarProduto
        Me.lciBtnPintarProduto.Location = New System.Drawing.Point(768, 40)
        Me.lciBtnPintarProduto.MaxSize = New System.Drawing.Size(40, 40)
        Me.lciBtnPintarProduto.MinSize = New System.Drawing.Size(40, 40)
        Me.lciBtnPintarProduto.Name = "lciBtnPintarProduto"
        Me.lciBtnPintarProduto.Size = New System.Drawing.Size(40, 45)
        Me.lciBtnPintarProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnPintarProduto.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnPintarProduto.TextVisible = False
        '
        'lciRdoVisualizar
        '
        Me.lciRdoVisualizar.Control = Me.rdoVisualizar
        Me.lciRdoVisualizar.Location = New System.Drawing.Point(808, 40)
        Me.lciRdoVisualizar.MaxSize = New System.Drawing.Size(164, 45)
        Me.lciRdoVisualizar.MinSize = New System.Drawing.Size(164, 45)
        Me.lciRdoVisualizar.Name = "lciRdoVisualizar"
        Me.lciRdoVisualizar.Size = New System.Drawing.Size(164, 45)
        Me.lciRdoVisualizar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciRdoVisualizar.Text = "Visualizar"
        Me.lciRdoVisualizar.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciRdoVisualizar.TextSize = New System.Drawing.Size(63, 13)
        '
        'lciGrdControlProdutoOrdenacao
        '
        Me.lciGrdControlProdutoOrdenacao.Control = Me.grdControlProdutoOrdenacao
        Me.lciGrdControlProdutoOrdenacao.ImageOptions.Image = CType(resources.GetObject("lciGrdControlProdutoOrdenacao.ImageOptions.Image"), System.Drawing.Image)
        Me.lciGrdControlProdutoOrdenacao.Location = New System.Drawing.Point(0, 85)
        Me.lciGrdControlProdutoOrdenacao.Name = "lciGrdControlProdutoOrdenacao"
        Me.lciGrdControlProdutoOrdenacao.Size = New System.Drawing.Size(972, 440)
        Me.lciGrdControlProdutoOrdenacao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrdControlProdutoOrdenacao.TextVisible = False
        '
        'frm_cadastro_produto_ordenacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 673)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBaseProdutoOrdenacao)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_cadastro_produto_ordenacao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Produto Ordenação"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rpPgrBarProdutoOrdenacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseProdutoOrdenacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseProdutoOrdenacao.ResumeLayout(False)
        CType(Me.cmbSubgrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoVisualizar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clrCorDaFonte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clrCorDeFundo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutoOrdenacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlViewProdutoOrdenacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseGrpProdutoOrdenacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSubgrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFiltrarProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCorDeFundo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCorDaFonte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnPintarProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRdoVisualizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdControlProdutoOrdenacao, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lcBaseProdutoOrdenacao As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcBaseGrpProdutoOrdenacao As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlProdutoOrdenacao As DevExpress.XtraGrid.GridControl
    Friend WithEvents tlViewProdutoOrdenacao As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents clrCorDaFonte As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents clrCorDeFundo As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents btnPintarProduto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents rdoVisualizar As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents tlColunaDescricaoProduto As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tlColunaCorFundo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tlColunaCorFonte As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tlColunaCheck As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tlColunaOrdemProduto As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tlColunaOrdemApp As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents pgrBarProdutoOrdenacao As DevExpress.XtraBars.BarEditItem
    Friend WithEvents rpPgrBarProdutoOrdenacao As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents tlColunaCodigoProduto As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblStatusOperacao As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnFiltrarProdutos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbSubgrupo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbGrupo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciGrupo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSubgrupo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnFiltrarProdutos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCorDeFundo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCorDaFonte As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnPintarProduto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciRdoVisualizar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdControlProdutoOrdenacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnOrdemAsc As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnOrdemDesc As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
