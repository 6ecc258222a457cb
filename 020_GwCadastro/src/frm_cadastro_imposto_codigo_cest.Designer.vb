<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cadastro_imposto_codigo_cest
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_imposto_codigo_cest))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAtualizarTabela = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.grpBtnNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnExcluir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnAtualizarTabela = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnImprimir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlCest = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCest = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtDescricao = New DevExpress.XtraEditors.TextEdit()
        Me.txtNcm = New DevExpress.XtraEditors.TextEdit()
        Me.txtCest = New DevExpress.XtraEditors.TextEdit()
        Me.lcGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCest = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNcm = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDescricao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdCest = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlCest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNcm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNcm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDescricao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdCest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnGravar, Me.btnVoltar, Me.btnExcluir, Me.lblEmpresa, Me.btnImprimir, Me.btnAtualizarTabela})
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
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Id = 3
        Me.btnVoltar.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources.voltar
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        Me.btnExcluir.Id = 4
        Me.btnExcluir.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources.excluir
        Me.btnExcluir.Name = "btnExcluir"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Id = 5
        Me.lblEmpresa.ImageOptions.Image = CType(resources.GetObject("lblEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.lblEmpresa.ImageOptions.LargeImage = CType(resources.GetObject("lblEmpresa.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        Me.btnImprimir.Id = 6
        Me.btnImprimir.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources.print
        Me.btnImprimir.Name = "btnImprimir"
        '
        'btnAtualizarTabela
        '
        Me.btnAtualizarTabela.Caption = "Atualizar Tabela" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btnAtualizarTabela.Id = 7
        Me.btnAtualizarTabela.ImageOptions.Image = CType(resources.GetObject("btnAtualizarTabela.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAtualizarTabela.ImageOptions.LargeImage = CType(resources.GetObject("btnAtualizarTabela.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnAtualizarTabela.Name = "btnAtualizarTabela"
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
        Me.grpBtnImprimir.Visible = False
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
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 646)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1016, 27)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.grdControlCest)
        Me.lcBase.Controls.Add(Me.txtDescricao)
        Me.lcBase.Controls.Add(Me.txtNcm)
        Me.lcBase.Controls.Add(Me.txtCest)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 77)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(564, 110, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrpBase
        Me.lcBase.Size = New System.Drawing.Size(1016, 569)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'grdControlCest
        '
        Me.grdControlCest.Location = New System.Drawing.Point(24, 64)
        Me.grdControlCest.MainView = Me.grdViewCest
        Me.grdControlCest.MenuManager = Me.RibbonControl1
        Me.grdControlCest.Name = "grdControlCest"
        Me.grdControlCest.Size = New System.Drawing.Size(968, 481)
        Me.grdControlCest.TabIndex = 7
        Me.grdControlCest.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCest})
        '
        'grdViewCest
        '
        Me.grdViewCest.GridControl = Me.grdControlCest
        Me.grdViewCest.Name = "grdViewCest"
        '
        'txtDescricao
        '
        Me.txtDescricao.Location = New System.Drawing.Point(266, 40)
        Me.txtDescricao.MenuManager = Me.RibbonControl1
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricao.Size = New System.Drawing.Size(726, 20)
        Me.txtDescricao.TabIndex = 2
        '
        'txtNcm
        '
        Me.txtNcm.EnterMoveNextControl = True
        Me.txtNcm.Location = New System.Drawing.Point(145, 40)
        Me.txtNcm.MenuManager = Me.RibbonControl1
        Me.txtNcm.Name = "txtNcm"
        Me.txtNcm.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNcm.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtNcm.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNcm.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNcm.Size = New System.Drawing.Size(117, 20)
        Me.txtNcm.TabIndex = 1
        '
        'txtCest
        '
        Me.txtCest.EnterMoveNextControl = True
        Me.txtCest.Location = New System.Drawing.Point(24, 40)
        Me.txtCest.MenuManager = Me.RibbonControl1
        Me.txtCest.Name = "txtCest"
        Me.txtCest.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCest.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCest.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCest.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCest.Size = New System.Drawing.Size(117, 20)
        Me.txtCest.TabIndex = 0
        '
        'lcGrpBase
        '
        Me.lcGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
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
        Me.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(996, 549)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCest, Me.lciNcm, Me.lciDescricao, Me.lciGrdCest})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(972, 525)
        '
        'lciCest
        '
        Me.lciCest.Control = Me.txtCest
        Me.lciCest.Location = New System.Drawing.Point(0, 0)
        Me.lciCest.MaxSize = New System.Drawing.Size(124, 40)
        Me.lciCest.MinSize = New System.Drawing.Size(62, 40)
        Me.lciCest.Name = "lciCest"
        Me.lciCest.Size = New System.Drawing.Size(121, 40)
        Me.lciCest.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCest.Text = "Código Cest"
        Me.lciCest.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCest.TextSize = New System.Drawing.Size(58, 13)
        '
        'lciNcm
        '
        Me.lciNcm.Control = Me.txtNcm
        Me.lciNcm.Location = New System.Drawing.Point(121, 0)
        Me.lciNcm.MaxSize = New System.Drawing.Size(124, 40)
        Me.lciNcm.MinSize = New System.Drawing.Size(62, 40)
        Me.lciNcm.Name = "lciNcm"
        Me.lciNcm.Size = New System.Drawing.Size(121, 40)
        Me.lciNcm.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNcm.Text = "Código NCM"
        Me.lciNcm.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNcm.TextSize = New System.Drawing.Size(58, 13)
        '
        'lciDescricao
        '
        Me.lciDescricao.Control = Me.txtDescricao
        Me.lciDescricao.Location = New System.Drawing.Point(242, 0)
        Me.lciDescricao.Name = "lciDescricao"
        Me.lciDescricao.Size = New System.Drawing.Size(730, 40)
        Me.lciDescricao.Text = "Descrição"
        Me.lciDescricao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDescricao.TextSize = New System.Drawing.Size(58, 13)
        '
        'lciGrdCest
        '
        Me.lciGrdCest.Control = Me.grdControlCest
        Me.lciGrdCest.Location = New System.Drawing.Point(0, 40)
        Me.lciGrdCest.Name = "lciGrdCest"
        Me.lciGrdCest.Size = New System.Drawing.Size(972, 485)
        Me.lciGrdCest.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrdCest.TextVisible = False
        '
        'frm_cadastro_imposto_codigo_cest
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
        Me.Name = "frm_cadastro_imposto_codigo_cest"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Código Cest"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlCest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNcm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNcm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDescricao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdCest, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents txtDescricao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNcm As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCest As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdControlCest As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewCest As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnExcluir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnImprimir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnAtualizarTabela As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnAtualizarTabela As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciCest As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciNcm As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDescricao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdCest As DevExpress.XtraLayout.LayoutControlItem

End Class
