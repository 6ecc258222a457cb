<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_cadastro_grupo_subgrupo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_grupo_subgrupo))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOrdenacao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEcommerce = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rbnGrpNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnGrpGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnGrpExcluir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnGrpOrdenacao = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnGrpEcommerce = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnGrpVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.cmbGrupo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtSubgrupo = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlgrupoSubgrupo = New DevExpress.XtraGrid.GridControl()
        Me.grdViewGrupoSubGrupo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lcGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGrdGrupoSubgrupo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrupo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtSubgrupo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.cmbGrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubgrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlgrupoSubgrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewGrupoSubGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdGrupoSubgrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtSubgrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.btnOrdenacao, Me.btnEcommerce, Me.btnVoltar, Me.lblEmpresa, Me.BarButtonItem1})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 9
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Hide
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
        Me.btnNovo.LargeWidth = 60
        Me.btnNovo.Name = "btnNovo"
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Inserir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGravar.Id = 2
        Me.btnGravar.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources.save
        Me.btnGravar.LargeWidth = 60
        Me.btnGravar.Name = "btnGravar"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        Me.btnExcluir.Id = 3
        Me.btnExcluir.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources.excluir
        Me.btnExcluir.Name = "btnExcluir"
        '
        'btnOrdenacao
        '
        Me.btnOrdenacao.Caption = "Personalizar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btnOrdenacao.Id = 4
        Me.btnOrdenacao.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources.grupoOrdenacao_32
        Me.btnOrdenacao.Name = "btnOrdenacao"
        '
        'btnEcommerce
        '
        Me.btnEcommerce.Caption = "E-commerce" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F8)"
        Me.btnEcommerce.Id = 5
        Me.btnEcommerce.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources.ecommerce_32
        Me.btnEcommerce.Name = "btnEcommerce"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Id = 6
        Me.btnVoltar.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources.voltar
        Me.btnVoltar.Name = "btnVoltar"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Id = 7
        Me.lblEmpresa.ImageOptions.Image = CType(resources.GetObject("lblEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Editar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.BarButtonItem1.Id = 8
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rbnGrpNovo, Me.rbnGrpGravar, Me.rbnGrpExcluir, Me.rbnGrpOrdenacao, Me.rbnGrpEcommerce, Me.rbnGrpVoltar})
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
        'rbnGrpOrdenacao
        '
        Me.rbnGrpOrdenacao.AllowTextClipping = False
        Me.rbnGrpOrdenacao.ItemLinks.Add(Me.btnOrdenacao)
        Me.rbnGrpOrdenacao.Name = "rbnGrpOrdenacao"
        Me.rbnGrpOrdenacao.ShowCaptionButton = False
        '
        'rbnGrpEcommerce
        '
        Me.rbnGrpEcommerce.AllowTextClipping = False
        Me.rbnGrpEcommerce.ItemLinks.Add(Me.btnEcommerce)
        Me.rbnGrpEcommerce.Name = "rbnGrpEcommerce"
        Me.rbnGrpEcommerce.ShowCaptionButton = False
        '
        'rbnGrpVoltar
        '
        Me.rbnGrpVoltar.AllowTextClipping = False
        Me.rbnGrpVoltar.ItemLinks.Add(Me.btnVoltar)
        Me.rbnGrpVoltar.Name = "rbnGrpVoltar"
        Me.rbnGrpVoltar.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 648)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1016, 25)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.cmbGrupo)
        Me.lcBase.Controls.Add(Me.txtSubgrupo)
        Me.lcBase.Controls.Add(Me.grdControlgrupoSubgrupo)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 77)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrpBase
        Me.lcBase.Size = New System.Drawing.Size(1016, 571)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'cmbGrupo
        '
        Me.cmbGrupo.EnterMoveNextControl = True
        Me.cmbGrupo.Location = New System.Drawing.Point(24, 40)
        Me.cmbGrupo.MenuManager = Me.RibbonControl1
        Me.cmbGrupo.Name = "cmbGrupo"
        Me.cmbGrupo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbGrupo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbGrupo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGrupo.Properties.CharacterCasing = CharacterCasing.Upper
        Me.cmbGrupo.Size = New System.Drawing.Size(482, 20)
        Me.cmbGrupo.TabIndex = 0
        '
        'txtSubgrupo
        '
        Me.txtSubgrupo.Location = New System.Drawing.Point(510, 40)
        Me.txtSubgrupo.MenuManager = Me.RibbonControl1
        Me.txtSubgrupo.Name = "txtSubgrupo"
        Me.txtSubgrupo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSubgrupo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSubgrupo.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtSubgrupo.Size = New System.Drawing.Size(482, 20)
        Me.txtSubgrupo.TabIndex = 2
        '
        'grdControlgrupoSubgrupo
        '
        Me.grdControlgrupoSubgrupo.Location = New System.Drawing.Point(24, 64)
        Me.grdControlgrupoSubgrupo.MainView = Me.grdViewGrupoSubGrupo
        Me.grdControlgrupoSubgrupo.MenuManager = Me.RibbonControl1
        Me.grdControlgrupoSubgrupo.Name = "grdControlgrupoSubgrupo"
        Me.grdControlgrupoSubgrupo.Size = New System.Drawing.Size(968, 483)
        Me.grdControlgrupoSubgrupo.TabIndex = 3
        Me.grdControlgrupoSubgrupo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewGrupoSubGrupo})
        '
        'grdViewGrupoSubGrupo
        '
        Me.grdViewGrupoSubGrupo.GridControl = Me.grdControlgrupoSubgrupo
        Me.grdViewGrupoSubGrupo.Name = "grdViewGrupoSubGrupo"
        '
        'lcGrpBase
        '
        Me.lcGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBase.GroupBordersVisible = False
        Me.lcGrpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.lcGrpBase.Name = "lcGrpBase"
        Me.lcGrpBase.Size = New System.Drawing.Size(1016, 571)
        Me.lcGrpBase.TextVisible = False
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
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGrdGrupoSubgrupo, Me.lciGrupo, Me.lciTxtSubgrupo})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(972, 527)
        '
        'lciGrdGrupoSubgrupo
        '
        Me.lciGrdGrupoSubgrupo.Control = Me.grdControlgrupoSubgrupo
        Me.lciGrdGrupoSubgrupo.Location = New System.Drawing.Point(0, 40)
        Me.lciGrdGrupoSubgrupo.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGrdGrupoSubgrupo.Name = "lciGrdGrupoSubgrupo"
        Me.lciGrdGrupoSubgrupo.Size = New System.Drawing.Size(972, 487)
        Me.lciGrdGrupoSubgrupo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrdGrupoSubgrupo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrdGrupoSubgrupo.TextVisible = False
        '
        'lciGrupo
        '
        Me.lciGrupo.Control = Me.cmbGrupo
        Me.lciGrupo.Location = New System.Drawing.Point(0, 0)
        Me.lciGrupo.Name = "lciGrupo"
        Me.lciGrupo.Size = New System.Drawing.Size(486, 40)
        Me.lciGrupo.Text = "Grupo"
        Me.lciGrupo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrupo.TextSize = New System.Drawing.Size(46, 13)
        '
        'lciTxtSubgrupo
        '
        Me.lciTxtSubgrupo.Control = Me.txtSubgrupo
        Me.lciTxtSubgrupo.Location = New System.Drawing.Point(486, 0)
        Me.lciTxtSubgrupo.Name = "lciTxtSubgrupo"
        Me.lciTxtSubgrupo.Size = New System.Drawing.Size(486, 40)
        Me.lciTxtSubgrupo.Text = "Subgrupo"
        Me.lciTxtSubgrupo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtSubgrupo.TextSize = New System.Drawing.Size(46, 13)
        '
        'frm_cadastro_grupo_subgrupo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 673)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_cadastro_grupo_subgrupo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Grupo e Subgrupo"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.cmbGrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubgrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlgrupoSubgrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewGrupoSubGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdGrupoSubgrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtSubgrupo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rbnGrpNovo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOrdenacao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEcommerce As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbnGrpGravar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rbnGrpExcluir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rbnGrpOrdenacao As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rbnGrpEcommerce As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbnGrpVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grdControlgrupoSubgrupo As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewGrupoSubGrupo As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtSubgrupo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbGrupo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciGrdGrupoSubgrupo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrupo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTxtSubgrupo As DevExpress.XtraLayout.LayoutControlItem
End Class
