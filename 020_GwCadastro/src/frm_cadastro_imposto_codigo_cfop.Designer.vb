<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cadastro_imposto_codigo_cfop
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_imposto_codigo_cfop))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAtualizarTabela = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.grpBtnNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnExcluir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnAtualizarTabela = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnImprimir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlCfop = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCfop = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.rdoTipoOperacao = New DevExpress.XtraEditors.RadioGroup()
        Me.txtDescricao = New DevExpress.XtraEditors.TextEdit()
        Me.txtCfop = New DevExpress.XtraEditors.TextEdit()
        Me.lcGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTipoOperacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCodigoCfop = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDescricao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciGrdCfop = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlCfop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCfop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoTipoOperacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCfop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTipoOperacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCodigoCfop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDescricao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdCfop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.btnAtualizarTabela, Me.btnVoltar, Me.btnImprimir})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 7
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[True]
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
        'btnAtualizarTabela
        '
        Me.btnAtualizarTabela.Caption = "Atualizar Tabela" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btnAtualizarTabela.Id = 4
        Me.btnAtualizarTabela.ImageOptions.Image = CType(resources.GetObject("btnAtualizarTabela.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAtualizarTabela.ImageOptions.LargeImage = CType(resources.GetObject("btnAtualizarTabela.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnAtualizarTabela.Name = "btnAtualizarTabela"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Id = 5
        Me.btnVoltar.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources.voltar
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        Me.btnImprimir.Id = 6
        Me.btnImprimir.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources.print
        Me.btnImprimir.Name = "btnImprimir"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.grpBtnNovo, Me.grpBtnGravar, Me.grpBtnExcluir, Me.grpBtnAtualizarTabela, Me.grpBtnImprimir, Me.grpBtnVoltar})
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
        'grpBtnAtualizarTabela
        '
        Me.grpBtnAtualizarTabela.AllowTextClipping = False
        Me.grpBtnAtualizarTabela.ItemLinks.Add(Me.btnAtualizarTabela)
        Me.grpBtnAtualizarTabela.Name = "grpBtnAtualizarTabela"
        Me.grpBtnAtualizarTabela.ShowCaptionButton = False
        '
        'grpBtnImprimir
        '
        Me.grpBtnImprimir.AllowTextClipping = False
        Me.grpBtnImprimir.ItemLinks.Add(Me.btnImprimir)
        Me.grpBtnImprimir.Name = "grpBtnImprimir"
        Me.grpBtnImprimir.ShowCaptionButton = False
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
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 646)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1016, 27)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.grdControlCfop)
        Me.lcBase.Controls.Add(Me.rdoTipoOperacao)
        Me.lcBase.Controls.Add(Me.txtDescricao)
        Me.lcBase.Controls.Add(Me.txtCfop)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 77)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(508, 157, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrpBase
        Me.lcBase.Size = New System.Drawing.Size(1016, 569)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'grdControlCfop
        '
        Me.grdControlCfop.Location = New System.Drawing.Point(24, 94)
        Me.grdControlCfop.MainView = Me.grdViewCfop
        Me.grdControlCfop.MenuManager = Me.RibbonControl1
        Me.grdControlCfop.Name = "grdControlCfop"
        Me.grdControlCfop.Size = New System.Drawing.Size(968, 451)
        Me.grdControlCfop.TabIndex = 7
        Me.grdControlCfop.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCfop})
        '
        'grdViewCfop
        '
        Me.grdViewCfop.GridControl = Me.grdControlCfop
        Me.grdViewCfop.Name = "grdViewCfop"
        '
        'rdoTipoOperacao
        '
        Me.rdoTipoOperacao.EditValue = True
        Me.rdoTipoOperacao.Location = New System.Drawing.Point(24, 40)
        Me.rdoTipoOperacao.MenuManager = Me.RibbonControl1
        Me.rdoTipoOperacao.Name = "rdoTipoOperacao"
        Me.rdoTipoOperacao.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.rdoTipoOperacao.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Entrada"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Saída")})
        Me.rdoTipoOperacao.Properties.ItemsLayout = DevExpress.XtraEditors.RadioGroupItemsLayout.Flow
        Me.rdoTipoOperacao.Size = New System.Drawing.Size(83, 50)
        Me.rdoTipoOperacao.TabIndex = 2
        '
        'txtDescricao
        '
        Me.txtDescricao.Location = New System.Drawing.Point(215, 40)
        Me.txtDescricao.MenuManager = Me.RibbonControl1
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricao.Size = New System.Drawing.Size(777, 20)
        Me.txtDescricao.TabIndex = 1
        '
        'txtCfop
        '
        Me.txtCfop.EnterMoveNextControl = True
        Me.txtCfop.Location = New System.Drawing.Point(111, 40)
        Me.txtCfop.MenuManager = Me.RibbonControl1
        Me.txtCfop.Name = "txtCfop"
        Me.txtCfop.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCfop.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCfop.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCfop.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCfop.Properties.MaxLength = 4
        Me.txtCfop.Size = New System.Drawing.Size(100, 20)
        Me.txtCfop.TabIndex = 0
        '
        'lcGrpBase
        '
        Me.lcGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.lcGrpBase.GroupBordersVisible = False
        Me.lcGrpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.lcGrpBase.Name = "Root"
        Me.lcGrpBase.Size = New System.Drawing.Size(1016, 569)
        Me.lcGrpBase.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup1
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(996, 549)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTipoOperacao, Me.lciCodigoCfop, Me.lciDescricao, Me.EmptySpaceItem1, Me.lciGrdCfop})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(972, 525)
        '
        'lciTipoOperacao
        '
        Me.lciTipoOperacao.Control = Me.rdoTipoOperacao
        Me.lciTipoOperacao.Location = New System.Drawing.Point(0, 0)
        Me.lciTipoOperacao.MinSize = New System.Drawing.Size(87, 65)
        Me.lciTipoOperacao.Name = "lciTipoOperacao"
        Me.lciTipoOperacao.Size = New System.Drawing.Size(87, 70)
        Me.lciTipoOperacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTipoOperacao.Text = "Tipo de operação"
        Me.lciTipoOperacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTipoOperacao.TextSize = New System.Drawing.Size(83, 13)
        '
        'lciCodigoCfop
        '
        Me.lciCodigoCfop.Control = Me.txtCfop
        Me.lciCodigoCfop.Location = New System.Drawing.Point(87, 0)
        Me.lciCodigoCfop.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciCodigoCfop.MinSize = New System.Drawing.Size(104, 40)
        Me.lciCodigoCfop.Name = "lciCodigoCfop"
        Me.lciCodigoCfop.Size = New System.Drawing.Size(104, 40)
        Me.lciCodigoCfop.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCodigoCfop.Text = "Código Cfop"
        Me.lciCodigoCfop.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCodigoCfop.TextSize = New System.Drawing.Size(83, 13)
        '
        'lciDescricao
        '
        Me.lciDescricao.Control = Me.txtDescricao
        Me.lciDescricao.Location = New System.Drawing.Point(191, 0)
        Me.lciDescricao.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciDescricao.MinSize = New System.Drawing.Size(1, 40)
        Me.lciDescricao.Name = "lciDescricao"
        Me.lciDescricao.Size = New System.Drawing.Size(781, 40)
        Me.lciDescricao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDescricao.Text = "Descrição"
        Me.lciDescricao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDescricao.TextSize = New System.Drawing.Size(83, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(87, 40)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(885, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciGrdCfop
        '
        Me.lciGrdCfop.Control = Me.grdControlCfop
        Me.lciGrdCfop.Location = New System.Drawing.Point(0, 70)
        Me.lciGrdCfop.Name = "lciGrdCfop"
        Me.lciGrdCfop.Size = New System.Drawing.Size(972, 455)
        Me.lciGrdCfop.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrdCfop.TextVisible = False
        '
        'frm_cadastro_imposto_codigo_cfop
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
        Me.Name = "frm_cadastro_imposto_codigo_cfop"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Código CFOP"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlCfop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCfop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoTipoOperacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCfop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTipoOperacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCodigoCfop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDescricao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdCfop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents grpBtnNovo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnGravar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnExcluir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnAtualizarTabela As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnAtualizarTabela As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grpBtnVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rdoTipoOperacao As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtDescricao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCfop As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdControlCfop As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewCfop As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnImprimir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciTipoOperacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCodigoCfop As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDescricao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciGrdCfop As DevExpress.XtraLayout.LayoutControlItem
End Class
