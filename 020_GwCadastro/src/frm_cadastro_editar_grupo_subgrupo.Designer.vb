<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cadastro_editar_grupo_subgrupo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_editar_grupo_subgrupo))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rnbGrpGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rnbGrpVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.txtGrupoSubgrupoNovo = New DevExpress.XtraEditors.TextEdit()
        Me.txtSubgrupoAtual = New DevExpress.XtraEditors.TextEdit()
        Me.txtGrupoAtual = New DevExpress.XtraEditors.TextEdit()
        Me.lcGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGrupoAtual = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSubGrupoArual = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrupoSubGrupoNovo = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.txtGrupoSubgrupoNovo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubgrupoAtual.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrupoAtual.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrupoAtual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSubGrupoArual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrupoSubGrupoNovo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnGravar, Me.btnVoltar, Me.lblEmpresa})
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
        Me.RibbonControl1.Size = New System.Drawing.Size(292, 77)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Alterar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGravar.Id = 1
        Me.btnGravar.ImageOptions.LargeImage = My.Resources.Resources.edit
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
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rnbGrpGravar, Me.rnbGrpVoltar})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'rnbGrpGravar
        '
        Me.rnbGrpGravar.AllowTextClipping = False
        Me.rnbGrpGravar.ItemLinks.Add(Me.btnGravar)
        Me.rnbGrpGravar.Name = "rnbGrpGravar"
        Me.rnbGrpGravar.ShowCaptionButton = False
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
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 246)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(292, 27)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.txtGrupoSubgrupoNovo)
        Me.lcBase.Controls.Add(Me.txtSubgrupoAtual)
        Me.lcBase.Controls.Add(Me.txtGrupoAtual)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 77)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrpBase
        Me.lcBase.Size = New System.Drawing.Size(292, 169)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'txtGrupoSubgrupoNovo
        '
        Me.txtGrupoSubgrupoNovo.Location = New System.Drawing.Point(24, 120)
        Me.txtGrupoSubgrupoNovo.MenuManager = Me.RibbonControl1
        Me.txtGrupoSubgrupoNovo.Name = "txtGrupoSubgrupoNovo"
        Me.txtGrupoSubgrupoNovo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGrupoSubgrupoNovo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGrupoSubgrupoNovo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGrupoSubgrupoNovo.Size = New System.Drawing.Size(244, 20)
        Me.txtGrupoSubgrupoNovo.TabIndex = 0
        '
        'txtSubgrupoAtual
        '
        Me.txtSubgrupoAtual.Enabled = False
        Me.txtSubgrupoAtual.Location = New System.Drawing.Point(24, 80)
        Me.txtSubgrupoAtual.MenuManager = Me.RibbonControl1
        Me.txtSubgrupoAtual.Name = "txtSubgrupoAtual"
        Me.txtSubgrupoAtual.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSubgrupoAtual.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSubgrupoAtual.Size = New System.Drawing.Size(244, 20)
        Me.txtSubgrupoAtual.TabIndex = 1
        '
        'txtGrupoAtual
        '
        Me.txtGrupoAtual.Enabled = False
        Me.txtGrupoAtual.Location = New System.Drawing.Point(24, 40)
        Me.txtGrupoAtual.MenuManager = Me.RibbonControl1
        Me.txtGrupoAtual.Name = "txtGrupoAtual"
        Me.txtGrupoAtual.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGrupoAtual.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGrupoAtual.Size = New System.Drawing.Size(244, 20)
        Me.txtGrupoAtual.TabIndex = 2
        '
        'lcGrpBase
        '
        Me.lcGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBase.GroupBordersVisible = False
        Me.lcGrpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.lcGrpBase.Name = "lcGrpBase"
        Me.lcGrpBase.Size = New System.Drawing.Size(292, 169)
        Me.lcGrpBase.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup1
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(272, 149)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGrupoAtual, Me.lciSubGrupoArual, Me.lciGrupoSubGrupoNovo})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(248, 125)
        '
        'lciGrupoAtual
        '
        Me.lciGrupoAtual.Control = Me.txtGrupoAtual
        Me.lciGrupoAtual.Location = New System.Drawing.Point(0, 0)
        Me.lciGrupoAtual.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciGrupoAtual.MinSize = New System.Drawing.Size(78, 40)
        Me.lciGrupoAtual.Name = "lciGrupoAtual"
        Me.lciGrupoAtual.Size = New System.Drawing.Size(248, 40)
        Me.lciGrupoAtual.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrupoAtual.Text = "Grupo Atual"
        Me.lciGrupoAtual.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrupoAtual.TextSize = New System.Drawing.Size(74, 13)
        '
        'lciSubGrupoArual
        '
        Me.lciSubGrupoArual.Control = Me.txtSubgrupoAtual
        Me.lciSubGrupoArual.Location = New System.Drawing.Point(0, 40)
        Me.lciSubGrupoArual.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciSubGrupoArual.MinSize = New System.Drawing.Size(78, 40)
        Me.lciSubGrupoArual.Name = "lciSubGrupoArual"
        Me.lciSubGrupoArual.Size = New System.Drawing.Size(248, 40)
        Me.lciSubGrupoArual.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSubGrupoArual.Text = "Subgrupo Atual"
        Me.lciSubGrupoArual.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSubGrupoArual.TextSize = New System.Drawing.Size(74, 13)
        '
        'lciGrupoSubGrupoNovo
        '
        Me.lciGrupoSubGrupoNovo.Control = Me.txtGrupoSubgrupoNovo
        Me.lciGrupoSubGrupoNovo.Location = New System.Drawing.Point(0, 80)
        Me.lciGrupoSubGrupoNovo.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciGrupoSubGrupoNovo.MinSize = New System.Drawing.Size(78, 40)
        Me.lciGrupoSubGrupoNovo.Name = "lciGrupoSubGrupoNovo"
        Me.lciGrupoSubGrupoNovo.Size = New System.Drawing.Size(248, 45)
        Me.lciGrupoSubGrupoNovo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrupoSubGrupoNovo.Text = "Novo"
        Me.lciGrupoSubGrupoNovo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrupoSubGrupoNovo.TextSize = New System.Drawing.Size(74, 13)
        '
        'frm_cadastro_editar_grupo_subgrupo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 273)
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
        Me.Name = "frm_cadastro_editar_grupo_subgrupo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Editar Grupo e Subgrupo"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.txtGrupoSubgrupoNovo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubgrupoAtual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrupoAtual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrupoAtual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSubGrupoArual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrupoSubGrupoNovo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rnbGrpGravar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rnbGrpVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents txtGrupoSubgrupoNovo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSubgrupoAtual As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtGrupoAtual As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciGrupoAtual As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSubGrupoArual As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrupoSubGrupoNovo As DevExpress.XtraLayout.LayoutControlItem
End Class
