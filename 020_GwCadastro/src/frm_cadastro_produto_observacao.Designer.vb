<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cadastro_produto_observacao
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_produto_observacao))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSair = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGrupoObservacao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.btnGrpNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnExcluir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpGrupoObservacao = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnGrpSair = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.txtObservacao = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlObservacoes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewObservacoes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.lcBaseGrp = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTxtCodigo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtObservacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdObservacoes = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlObservacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewObservacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseGrp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCodigo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdObservacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnSair, Me.btnGrupoObservacao, Me.btnGravar, Me.btnExcluir, Me.lblEmpresa})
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
        'btnSair
        '
        Me.btnSair.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnSair.Id = 2
        Me.btnSair.ImageOptions.LargeImage = My.Resources.Resources.voltar
        Me.btnSair.Name = "btnSair"
        '
        'btnGrupoObservacao
        '
        Me.btnGrupoObservacao.Caption = "Grupo Observação" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btnGrupoObservacao.Id = 3
        Me.btnGrupoObservacao.ImageOptions.LargeImage = My.Resources.Resources.grupo_observacao_32
        Me.btnGrupoObservacao.Name = "btnGrupoObservacao"
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Inserir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGravar.Id = 4
        Me.btnGravar.ImageOptions.LargeImage = My.Resources.Resources.save
        Me.btnGravar.Name = "btnGravar"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        Me.btnExcluir.Id = 5
        Me.btnExcluir.ImageOptions.LargeImage = My.Resources.Resources.excluir
        Me.btnExcluir.Name = "btnExcluir"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Id = 6
        Me.lblEmpresa.ImageOptions.Image = CType(resources.GetObject("lblEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.btnGrpNovo, Me.grpBtnGravar, Me.grpBtnExcluir, Me.grpGrupoObservacao, Me.btnGrpSair})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'btnGrpNovo
        '
        Me.btnGrpNovo.AllowTextClipping = False
        Me.btnGrpNovo.ItemLinks.Add(Me.btnNovo)
        Me.btnGrpNovo.Name = "btnGrpNovo"
        Me.btnGrpNovo.ShowCaptionButton = False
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
        'grpGrupoObservacao
        '
        Me.grpGrupoObservacao.AllowTextClipping = False
        Me.grpGrupoObservacao.ItemLinks.Add(Me.btnGrupoObservacao)
        Me.grpGrupoObservacao.Name = "grpGrupoObservacao"
        Me.grpGrupoObservacao.ShowCaptionButton = False
        '
        'btnGrpSair
        '
        Me.btnGrpSair.AllowTextClipping = False
        Me.btnGrpSair.ItemLinks.Add(Me.btnSair)
        Me.btnGrpSair.Name = "btnGrpSair"
        Me.btnGrpSair.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 634)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 27)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.txtObservacao)
        Me.lcBase.Controls.Add(Me.grdControlObservacoes)
        Me.lcBase.Controls.Add(Me.txtCodigo)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 77)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(381, 156, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcBaseGrp
        Me.lcBase.Size = New System.Drawing.Size(1008, 557)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'txtObservacao
        '
        Me.txtObservacao.Location = New System.Drawing.Point(88, 40)
        Me.txtObservacao.MenuManager = Me.RibbonControl1
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObservacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtObservacao.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtObservacao.Properties.MaxLength = 500
        Me.txtObservacao.Size = New System.Drawing.Size(896, 20)
        Me.txtObservacao.TabIndex = 1
        '
        'grdControlObservacoes
        '
        Me.grdControlObservacoes.Location = New System.Drawing.Point(24, 80)
        Me.grdControlObservacoes.MainView = Me.grdViewObservacoes
        Me.grdControlObservacoes.MenuManager = Me.RibbonControl1
        Me.grdControlObservacoes.Name = "grdControlObservacoes"
        Me.grdControlObservacoes.Size = New System.Drawing.Size(960, 453)
        Me.grdControlObservacoes.TabIndex = 2
        Me.grdControlObservacoes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewObservacoes})
        '
        'grdViewObservacoes
        '
        Me.grdViewObservacoes.GridControl = Me.grdControlObservacoes
        Me.grdViewObservacoes.Name = "grdViewObservacoes"
        Me.grdViewObservacoes.OptionsView.ShowGroupPanel = False
        '
        'txtCodigo
        '
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(24, 40)
        Me.txtCodigo.MenuManager = Me.RibbonControl1
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigo.Size = New System.Drawing.Size(60, 20)
        Me.txtCodigo.TabIndex = 0
        '
        'lcBaseGrp
        '
        Me.lcBaseGrp.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.lcBaseGrp.GroupBordersVisible = False
        Me.lcBaseGrp.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.lcBaseGrp.Name = "Root"
        Me.lcBaseGrp.Size = New System.Drawing.Size(1008, 557)
        Me.lcBaseGrp.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup1
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(988, 537)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTxtCodigo, Me.lciTxtObservacao, Me.lciGrdObservacoes})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(964, 513)
        '
        'lciTxtCodigo
        '
        Me.lciTxtCodigo.Control = Me.txtCodigo
        Me.lciTxtCodigo.Location = New System.Drawing.Point(0, 0)
        Me.lciTxtCodigo.MaxSize = New System.Drawing.Size(64, 40)
        Me.lciTxtCodigo.MinSize = New System.Drawing.Size(64, 40)
        Me.lciTxtCodigo.Name = "lciTxtCodigo"
        Me.lciTxtCodigo.Size = New System.Drawing.Size(64, 40)
        Me.lciTxtCodigo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtCodigo.Text = "Código"
        Me.lciTxtCodigo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtCodigo.TextSize = New System.Drawing.Size(63, 13)
        '
        'lciTxtObservacao
        '
        Me.lciTxtObservacao.Control = Me.txtObservacao
        Me.lciTxtObservacao.Location = New System.Drawing.Point(64, 0)
        Me.lciTxtObservacao.Name = "lciTxtObservacao"
        Me.lciTxtObservacao.Size = New System.Drawing.Size(900, 40)
        Me.lciTxtObservacao.Text = "Observação"
        Me.lciTxtObservacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtObservacao.TextSize = New System.Drawing.Size(63, 13)
        '
        'lciGrdObservacoes
        '
        Me.lciGrdObservacoes.Control = Me.grdControlObservacoes
        Me.lciGrdObservacoes.Location = New System.Drawing.Point(0, 40)
        Me.lciGrdObservacoes.Name = "lciGrdObservacoes"
        Me.lciGrdObservacoes.Size = New System.Drawing.Size(964, 473)
        Me.lciGrdObservacoes.Text = "Observações"
        Me.lciGrdObservacoes.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdObservacoes.TextSize = New System.Drawing.Size(63, 13)
        '
        'frm_cadastro_produto_observacao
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
        Me.Name = "frm_cadastro_produto_observacao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Observações"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlObservacoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewObservacoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseGrp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtCodigo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdObservacoes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents btnGrpNovo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcBaseGrp As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtCodigo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdControlObservacoes As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewObservacoes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSair As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGrpSair As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents txtObservacao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grpGrupoObservacao As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnGrupoObservacao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnGravar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grpBtnExcluir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciTxtCodigo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTxtObservacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdObservacoes As DevExpress.XtraLayout.LayoutControlItem
End Class
