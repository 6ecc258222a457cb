<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cadastro_grupo_subgrupo_selecao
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_grupo_subgrupo_selecao))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.grpBtnNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBaseSelecionarGrupoSubgrupo = New DevExpress.XtraLayout.LayoutControl()
        Me.txtSubgrupo = New DevExpress.XtraEditors.TextEdit()
        Me.txtGrupo = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlSelecionarSubGrupo = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSelecionarSubGrupo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlSelecionarGrupo = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSelecionarGrupo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lcBaseGrpSelecionarGrupoSubgrupo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTxtGrupo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtSubgrupo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdSelecionarGrupo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdSelecionarSubgrupo = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseSelecionarGrupoSubgrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseSelecionarGrupoSubgrupo.SuspendLayout()
        CType(Me.txtSubgrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlSelecionarSubGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSelecionarSubGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlSelecionarGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSelecionarGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseGrpSelecionarGrupoSubgrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtSubgrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdSelecionarGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdSelecionarSubgrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnGravar, Me.btnVoltar})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 4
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
        Me.RibbonControl1.Size = New System.Drawing.Size(549, 77)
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
        Me.btnGravar.Caption = "Gravar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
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
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.grpBtnNovo, Me.grpBtnGravar, Me.grpBtnVoltar})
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
        'grpBtnVoltar
        '
        Me.grpBtnVoltar.AllowTextClipping = False
        Me.grpBtnVoltar.ItemLinks.Add(Me.btnVoltar)
        Me.grpBtnVoltar.Name = "grpBtnVoltar"
        Me.grpBtnVoltar.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 597)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(549, 27)
        '
        'lcBaseSelecionarGrupoSubgrupo
        '
        Me.lcBaseSelecionarGrupoSubgrupo.AllowCustomization = False
        Me.lcBaseSelecionarGrupoSubgrupo.Controls.Add(Me.txtSubgrupo)
        Me.lcBaseSelecionarGrupoSubgrupo.Controls.Add(Me.txtGrupo)
        Me.lcBaseSelecionarGrupoSubgrupo.Controls.Add(Me.grdControlSelecionarSubGrupo)
        Me.lcBaseSelecionarGrupoSubgrupo.Controls.Add(Me.grdControlSelecionarGrupo)
        Me.lcBaseSelecionarGrupoSubgrupo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseSelecionarGrupoSubgrupo.Location = New System.Drawing.Point(0, 77)
        Me.lcBaseSelecionarGrupoSubgrupo.Name = "lcBaseSelecionarGrupoSubgrupo"
        Me.lcBaseSelecionarGrupoSubgrupo.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(604, 349, 650, 400)
        Me.lcBaseSelecionarGrupoSubgrupo.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseSelecionarGrupoSubgrupo.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseSelecionarGrupoSubgrupo.Root = Me.lcBaseGrpSelecionarGrupoSubgrupo
        Me.lcBaseSelecionarGrupoSubgrupo.Size = New System.Drawing.Size(549, 520)
        Me.lcBaseSelecionarGrupoSubgrupo.TabIndex = 3
        Me.lcBaseSelecionarGrupoSubgrupo.Text = "LayoutControl1"
        '
        'txtSubgrupo
        '
        Me.txtSubgrupo.Enabled = False
        Me.txtSubgrupo.Location = New System.Drawing.Point(276, 40)
        Me.txtSubgrupo.MenuManager = Me.RibbonControl1
        Me.txtSubgrupo.Name = "txtSubgrupo"
        Me.txtSubgrupo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtSubgrupo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtSubgrupo.Size = New System.Drawing.Size(249, 20)
        Me.txtSubgrupo.TabIndex = 7
        '
        'txtGrupo
        '
        Me.txtGrupo.Enabled = False
        Me.txtGrupo.Location = New System.Drawing.Point(24, 40)
        Me.txtGrupo.MenuManager = Me.RibbonControl1
        Me.txtGrupo.Name = "txtGrupo"
        Me.txtGrupo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtGrupo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtGrupo.Size = New System.Drawing.Size(248, 20)
        Me.txtGrupo.TabIndex = 6
        '
        'grdControlSelecionarSubGrupo
        '
        Me.grdControlSelecionarSubGrupo.Location = New System.Drawing.Point(276, 64)
        Me.grdControlSelecionarSubGrupo.MainView = Me.grdViewSelecionarSubGrupo
        Me.grdControlSelecionarSubGrupo.MenuManager = Me.RibbonControl1
        Me.grdControlSelecionarSubGrupo.Name = "grdControlSelecionarSubGrupo"
        Me.grdControlSelecionarSubGrupo.Size = New System.Drawing.Size(249, 432)
        Me.grdControlSelecionarSubGrupo.TabIndex = 5
        Me.grdControlSelecionarSubGrupo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSelecionarSubGrupo})
        '
        'grdViewSelecionarSubGrupo
        '
        Me.grdViewSelecionarSubGrupo.GridControl = Me.grdControlSelecionarSubGrupo
        Me.grdViewSelecionarSubGrupo.Name = "grdViewSelecionarSubGrupo"
        '
        'grdControlSelecionarGrupo
        '
        Me.grdControlSelecionarGrupo.Location = New System.Drawing.Point(24, 64)
        Me.grdControlSelecionarGrupo.MainView = Me.grdViewSelecionarGrupo
        Me.grdControlSelecionarGrupo.MenuManager = Me.RibbonControl1
        Me.grdControlSelecionarGrupo.Name = "grdControlSelecionarGrupo"
        Me.grdControlSelecionarGrupo.Size = New System.Drawing.Size(248, 432)
        Me.grdControlSelecionarGrupo.TabIndex = 4
        Me.grdControlSelecionarGrupo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSelecionarGrupo})
        '
        'grdViewSelecionarGrupo
        '
        Me.grdViewSelecionarGrupo.GridControl = Me.grdControlSelecionarGrupo
        Me.grdViewSelecionarGrupo.Name = "grdViewSelecionarGrupo"
        '
        'lcBaseGrpSelecionarGrupoSubgrupo
        '
        Me.lcBaseGrpSelecionarGrupoSubgrupo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcBaseGrpSelecionarGrupoSubgrupo.GroupBordersVisible = False
        Me.lcBaseGrpSelecionarGrupoSubgrupo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.lcBaseGrpSelecionarGrupoSubgrupo.Name = "Root"
        Me.lcBaseGrpSelecionarGrupoSubgrupo.Size = New System.Drawing.Size(549, 520)
        Me.lcBaseGrpSelecionarGrupoSubgrupo.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup1
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(529, 500)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTxtGrupo, Me.lciTxtSubgrupo, Me.lciGrdSelecionarGrupo, Me.lciGrdSelecionarSubgrupo})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(505, 476)
        '
        'lciTxtGrupo
        '
        Me.lciTxtGrupo.Control = Me.txtGrupo
        Me.lciTxtGrupo.Location = New System.Drawing.Point(0, 0)
        Me.lciTxtGrupo.Name = "lciTxtGrupo"
        Me.lciTxtGrupo.Size = New System.Drawing.Size(252, 40)
        Me.lciTxtGrupo.Text = "Grupo"
        Me.lciTxtGrupo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtGrupo.TextSize = New System.Drawing.Size(46, 13)
        '
        'lciTxtSubgrupo
        '
        Me.lciTxtSubgrupo.Control = Me.txtSubgrupo
        Me.lciTxtSubgrupo.Location = New System.Drawing.Point(252, 0)
        Me.lciTxtSubgrupo.Name = "lciTxtSubgrupo"
        Me.lciTxtSubgrupo.Size = New System.Drawing.Size(253, 40)
        Me.lciTxtSubgrupo.Text = "Subgrupo"
        Me.lciTxtSubgrupo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtSubgrupo.TextSize = New System.Drawing.Size(46, 13)
        '
        'lciGrdSelecionarGrupo
        '
        Me.lciGrdSelecionarGrupo.Control = Me.grdControlSelecionarGrupo
        Me.lciGrdSelecionarGrupo.Location = New System.Drawing.Point(0, 40)
        Me.lciGrdSelecionarGrupo.Name = "lciGrdSelecionarGrupo"
        Me.lciGrdSelecionarGrupo.Size = New System.Drawing.Size(252, 436)
        Me.lciGrdSelecionarGrupo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrdSelecionarGrupo.TextVisible = False
        '
        'lciGrdSelecionarSubgrupo
        '
        Me.lciGrdSelecionarSubgrupo.Control = Me.grdControlSelecionarSubGrupo
        Me.lciGrdSelecionarSubgrupo.Location = New System.Drawing.Point(252, 40)
        Me.lciGrdSelecionarSubgrupo.Name = "lciGrdSelecionarSubgrupo"
        Me.lciGrdSelecionarSubgrupo.Size = New System.Drawing.Size(253, 436)
        Me.lciGrdSelecionarSubgrupo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrdSelecionarSubgrupo.TextVisible = False
        '
        'frm_cadastro_grupo_subgrupo_selecao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(549, 624)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBaseSelecionarGrupoSubgrupo)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_cadastro_grupo_subgrupo_selecao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Selecionar grupo e subgrupo"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseSelecionarGrupoSubgrupo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseSelecionarGrupoSubgrupo.ResumeLayout(False)
        CType(Me.txtSubgrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlSelecionarSubGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSelecionarSubGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlSelecionarGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSelecionarGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseGrpSelecionarGrupoSubgrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtSubgrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdSelecionarGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdSelecionarSubgrupo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnNovo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnGravar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lcBaseSelecionarGrupoSubgrupo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcBaseGrpSelecionarGrupoSubgrupo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlSelecionarGrupo As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewSelecionarGrupo As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlSelecionarSubGrupo As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewSelecionarSubGrupo As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtSubgrupo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtGrupo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciTxtGrupo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTxtSubgrupo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdSelecionarGrupo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdSelecionarSubgrupo As DevExpress.XtraLayout.LayoutControlItem
End Class
