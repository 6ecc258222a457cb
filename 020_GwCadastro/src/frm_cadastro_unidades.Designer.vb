<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cadastro_unidades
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

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_unidades))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFechar = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rbnGrpNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnGrpGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnGrpExcluir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.rdoTipoUnidade = New DevExpress.XtraEditors.RadioGroup()
        Me.txtUnidadeDescricao = New DevExpress.XtraEditors.TextEdit()
        Me.txtUnidadeSigla = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlUnidades = New DevExpress.XtraGrid.GridControl()
        Me.grdViewUnidades = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lcGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciUnidade = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDescricao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciRdoTipoUnidade = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdUnidades = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.rdoTipoUnidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnidadeDescricao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnidadeSigla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlUnidades, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewUnidades, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciUnidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDescricao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRdoTipoUnidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdUnidades, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.btnFechar, Me.lblEmpresa})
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
        Me.RibbonControl1.Size = New System.Drawing.Size(492, 77)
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
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        Me.btnExcluir.Id = 3
        Me.btnExcluir.ImageOptions.LargeImage = My.Resources.Resources.excluir
        Me.btnExcluir.Name = "btnExcluir"
        '
        'btnFechar
        '
        Me.btnFechar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnFechar.Id = 4
        Me.btnFechar.ImageOptions.LargeImage = My.Resources.Resources.voltar
        Me.btnFechar.Name = "btnFechar"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Id = 5
        Me.lblEmpresa.ImageOptions.Image = CType(resources.GetObject("lblEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.lblEmpresa.ImageOptions.LargeImage = CType(resources.GetObject("lblEmpresa.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rbnGrpNovo, Me.rbnGrpGravar, Me.rbnGrpExcluir, Me.RibbonPageGroup1})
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
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnFechar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 446)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(492, 27)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.rdoTipoUnidade)
        Me.lcBase.Controls.Add(Me.txtUnidadeDescricao)
        Me.lcBase.Controls.Add(Me.txtUnidadeSigla)
        Me.lcBase.Controls.Add(Me.grdControlUnidades)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 77)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(547, 198, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrpBase
        Me.lcBase.Size = New System.Drawing.Size(492, 369)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'rdoTipoUnidade
        '
        Me.rdoTipoUnidade.Location = New System.Drawing.Point(309, 40)
        Me.rdoTipoUnidade.MenuManager = Me.RibbonControl1
        Me.rdoTipoUnidade.Name = "rdoTipoUnidade"
        Me.rdoTipoUnidade.Properties.Columns = 2
        Me.rdoTipoUnidade.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Inteiro"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Fracionado")})
        Me.rdoTipoUnidade.Size = New System.Drawing.Size(159, 31)
        Me.rdoTipoUnidade.TabIndex = 3
        '
        'txtUnidadeDescricao
        '
        Me.txtUnidadeDescricao.EnterMoveNextControl = True
        Me.txtUnidadeDescricao.Location = New System.Drawing.Point(78, 40)
        Me.txtUnidadeDescricao.MenuManager = Me.RibbonControl1
        Me.txtUnidadeDescricao.Name = "txtUnidadeDescricao"
        Me.txtUnidadeDescricao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUnidadeDescricao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtUnidadeDescricao.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUnidadeDescricao.Size = New System.Drawing.Size(227, 20)
        Me.txtUnidadeDescricao.TabIndex = 1
        '
        'txtUnidadeSigla
        '
        Me.txtUnidadeSigla.EnterMoveNextControl = True
        Me.txtUnidadeSigla.Location = New System.Drawing.Point(24, 40)
        Me.txtUnidadeSigla.MenuManager = Me.RibbonControl1
        Me.txtUnidadeSigla.Name = "txtUnidadeSigla"
        Me.txtUnidadeSigla.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUnidadeSigla.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtUnidadeSigla.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUnidadeSigla.Properties.MaxLength = 6
        Me.txtUnidadeSigla.Size = New System.Drawing.Size(50, 20)
        Me.txtUnidadeSigla.TabIndex = 0
        '
        'grdControlUnidades
        '
        Me.grdControlUnidades.Location = New System.Drawing.Point(24, 75)
        Me.grdControlUnidades.MainView = Me.grdViewUnidades
        Me.grdControlUnidades.MenuManager = Me.RibbonControl1
        Me.grdControlUnidades.Name = "grdControlUnidades"
        Me.grdControlUnidades.Size = New System.Drawing.Size(444, 270)
        Me.grdControlUnidades.TabIndex = 4
        Me.grdControlUnidades.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewUnidades})
        '
        'grdViewUnidades
        '
        Me.grdViewUnidades.GridControl = Me.grdControlUnidades
        Me.grdViewUnidades.Name = "grdViewUnidades"
        '
        'lcGrpBase
        '
        Me.lcGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBase.GroupBordersVisible = False
        Me.lcGrpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.lcGrpBase.Name = "Root"
        Me.lcGrpBase.Size = New System.Drawing.Size(492, 369)
        Me.lcGrpBase.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup1
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(472, 349)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciUnidade, Me.lciDescricao, Me.lciRdoTipoUnidade, Me.lciGrdUnidades})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(448, 325)
        '
        'lciUnidade
        '
        Me.lciUnidade.Control = Me.txtUnidadeSigla
        Me.lciUnidade.Location = New System.Drawing.Point(0, 0)
        Me.lciUnidade.MinSize = New System.Drawing.Size(54, 40)
        Me.lciUnidade.Name = "lciUnidade"
        Me.lciUnidade.Size = New System.Drawing.Size(54, 51)
        Me.lciUnidade.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.lciUnidade.Text = "Unidade"
        Me.lciUnidade.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciUnidade.TextSize = New System.Drawing.Size(92, 13)
        '
        'lciDescricao
        '
        Me.lciDescricao.Control = Me.txtUnidadeDescricao
        Me.lciDescricao.Location = New System.Drawing.Point(54, 0)
        Me.lciDescricao.MinSize = New System.Drawing.Size(54, 40)
        Me.lciDescricao.Name = "lciDescricao"
        Me.lciDescricao.Size = New System.Drawing.Size(231, 51)
        Me.lciDescricao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.lciDescricao.Text = "Descrição"
        Me.lciDescricao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDescricao.TextSize = New System.Drawing.Size(92, 13)
        '
        'lciRdoTipoUnidade
        '
        Me.lciRdoTipoUnidade.Control = Me.rdoTipoUnidade
        Me.lciRdoTipoUnidade.Location = New System.Drawing.Point(285, 0)
        Me.lciRdoTipoUnidade.Name = "lciRdoTipoUnidade"
        Me.lciRdoTipoUnidade.Size = New System.Drawing.Size(163, 51)
        Me.lciRdoTipoUnidade.Text = "Tipo de quantidade"
        Me.lciRdoTipoUnidade.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciRdoTipoUnidade.TextSize = New System.Drawing.Size(92, 13)
        '
        'lciGrdUnidades
        '
        Me.lciGrdUnidades.Control = Me.grdControlUnidades
        Me.lciGrdUnidades.Location = New System.Drawing.Point(0, 51)
        Me.lciGrdUnidades.Name = "lciGrdUnidades"
        Me.lciGrdUnidades.Size = New System.Drawing.Size(448, 274)
        Me.lciGrdUnidades.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrdUnidades.TextVisible = False
        '
        'frm_cadastro_unidades
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(492, 473)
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
        Me.Name = "frm_cadastro_unidades"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Unidades de Compra / Venda"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.rdoTipoUnidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnidadeDescricao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnidadeSigla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlUnidades, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewUnidades, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciUnidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDescricao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRdoTipoUnidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdUnidades, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rbnGrpNovo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlUnidades As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewUnidades As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFechar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbnGrpGravar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rbnGrpExcluir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents txtUnidadeDescricao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtUnidadeSigla As DevExpress.XtraEditors.TextEdit
    Friend WithEvents rdoTipoUnidade As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciUnidade As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDescricao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciRdoTipoUnidade As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdUnidades As DevExpress.XtraLayout.LayoutControlItem
End Class
