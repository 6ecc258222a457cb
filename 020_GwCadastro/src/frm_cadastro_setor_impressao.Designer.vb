<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cadastro_setor_impressao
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_setor_impressao))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSair = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rbnGrpNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnGrpGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnGrpExcluir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnGrpVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.txtDescricaoSetorImpressao = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlSetoresImpressao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSetoresImpressao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lcGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciDescricaoSetorImpressao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGridSetoresImpressao = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.txtDescricaoSetorImpressao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlSetoresImpressao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSetoresImpressao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDescricaoSetorImpressao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGridSetoresImpressao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnGravar, Me.btnExcluir, Me.btnSair, Me.btnNovo, Me.lblEmpresa})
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
        Me.RibbonControl1.Size = New System.Drawing.Size(494, 77)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Inserir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGravar.Id = 1
        Me.btnGravar.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources.save
        Me.btnGravar.Name = "btnGravar"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        Me.btnExcluir.Id = 2
        Me.btnExcluir.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources.excluir
        Me.btnExcluir.Name = "btnExcluir"
        '
        'btnSair
        '
        Me.btnSair.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnSair.Id = 3
        Me.btnSair.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources.voltar
        Me.btnSair.Name = "btnSair"
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btnNovo.Id = 4
        Me.btnNovo.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources._new
        Me.btnNovo.Name = "btnNovo"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Id = 7
        Me.lblEmpresa.ImageOptions.Image = CType(resources.GetObject("lblEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rbnGrpNovo, Me.rbnGrpGravar, Me.rbnGrpExcluir, Me.rbnGrpVoltar})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'rbnGrpNovo
        '
        Me.rbnGrpNovo.AllowTextClipping = False
        Me.rbnGrpNovo.ItemLinks.Add(Me.btnNovo)
        Me.rbnGrpNovo.Name = "rbnGrpNovo"
        Me.rbnGrpNovo.ShowCaptionButton = False
        '
        'rbnGrpGravar
        '
        Me.rbnGrpGravar.AllowTextClipping = False
        Me.rbnGrpGravar.ItemLinks.Add(Me.btnGravar)
        Me.rbnGrpGravar.Name = "rbnGrpGravar"
        Me.rbnGrpGravar.ShowCaptionButton = False
        '
        'rbnGrpExcluir
        '
        Me.rbnGrpExcluir.AllowTextClipping = False
        Me.rbnGrpExcluir.ItemLinks.Add(Me.btnExcluir)
        Me.rbnGrpExcluir.Name = "rbnGrpExcluir"
        Me.rbnGrpExcluir.ShowCaptionButton = False
        '
        'rbnGrpVoltar
        '
        Me.rbnGrpVoltar.AllowTextClipping = False
        Me.rbnGrpVoltar.ItemLinks.Add(Me.btnSair)
        Me.rbnGrpVoltar.Name = "rbnGrpVoltar"
        Me.rbnGrpVoltar.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 448)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(494, 27)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.txtDescricaoSetorImpressao)
        Me.lcBase.Controls.Add(Me.grdControlSetoresImpressao)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 77)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(549, 200, 650, 400))
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrpBase
        Me.lcBase.Size = New System.Drawing.Size(494, 371)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'txtDescricaoSetorImpressao
        '
        Me.txtDescricaoSetorImpressao.Location = New System.Drawing.Point(24, 40)
        Me.txtDescricaoSetorImpressao.MenuManager = Me.RibbonControl1
        Me.txtDescricaoSetorImpressao.Name = "txtDescricaoSetorImpressao"
        Me.txtDescricaoSetorImpressao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricaoSetorImpressao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoSetorImpressao.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDescricaoSetorImpressao.Size = New System.Drawing.Size(446, 20)
        Me.txtDescricaoSetorImpressao.TabIndex = 3
        '
        'grdControlSetoresImpressao
        '
        Me.grdControlSetoresImpressao.Location = New System.Drawing.Point(24, 64)
        Me.grdControlSetoresImpressao.MainView = Me.grdViewSetoresImpressao
        Me.grdControlSetoresImpressao.MenuManager = Me.RibbonControl1
        Me.grdControlSetoresImpressao.Name = "grdControlSetoresImpressao"
        Me.grdControlSetoresImpressao.Size = New System.Drawing.Size(446, 283)
        Me.grdControlSetoresImpressao.TabIndex = 4
        Me.grdControlSetoresImpressao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSetoresImpressao})
        '
        'grdViewSetoresImpressao
        '
        Me.grdViewSetoresImpressao.GridControl = Me.grdControlSetoresImpressao
        Me.grdViewSetoresImpressao.Name = "grdViewSetoresImpressao"
        '
        'lcGrpBase
        '
        Me.lcGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBase.GroupBordersVisible = False
        Me.lcGrpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.lcGrpBase.Name = "Root"
        Me.lcGrpBase.Size = New System.Drawing.Size(494, 371)
        Me.lcGrpBase.TextVisible = False
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        Me.RibbonPageGroup1.Text = "RibbonPageGroup1"
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup1
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(474, 351)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciDescricaoSetorImpressao, Me.lciGridSetoresImpressao})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(450, 327)
        '
        'lciDescricaoSetorImpressao
        '
        Me.lciDescricaoSetorImpressao.Control = Me.txtDescricaoSetorImpressao
        Me.lciDescricaoSetorImpressao.Location = New System.Drawing.Point(0, 0)
        Me.lciDescricaoSetorImpressao.Name = "lciDescricaoSetorImpressao"
        Me.lciDescricaoSetorImpressao.Size = New System.Drawing.Size(450, 40)
        Me.lciDescricaoSetorImpressao.Text = "Descrição"
        Me.lciDescricaoSetorImpressao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDescricaoSetorImpressao.TextSize = New System.Drawing.Size(46, 13)
        '
        'lciGridSetoresImpressao
        '
        Me.lciGridSetoresImpressao.Control = Me.grdControlSetoresImpressao
        Me.lciGridSetoresImpressao.Location = New System.Drawing.Point(0, 40)
        Me.lciGridSetoresImpressao.Name = "lciGridSetoresImpressao"
        Me.lciGridSetoresImpressao.Size = New System.Drawing.Size(450, 287)
        Me.lciGridSetoresImpressao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGridSetoresImpressao.TextVisible = False
        '
        'frm_cadastro_setor_impressao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 475)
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
        Me.Name = "frm_cadastro_setor_impressao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setores de Impressao"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.txtDescricaoSetorImpressao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlSetoresImpressao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSetoresImpressao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDescricaoSetorImpressao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGridSetoresImpressao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rbnGrpGravar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grdControlSetoresImpressao As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewSetoresImpressao As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSair As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbnGrpExcluir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rbnGrpVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents txtDescricaoSetorImpressao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbnGrpNovo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciDescricaoSetorImpressao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGridSetoresImpressao As DevExpress.XtraLayout.LayoutControlItem
End Class
