<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cadastro_produto_cardapio_setor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_produto_cardapio_setor))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAtivar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFechar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVincularComandas = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.grdControlVinculados = New DevExpress.XtraGrid.GridControl()
        Me.grdViewVinculados = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlProdutoSelecao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutoSelecao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlSubGrupo = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSubGrupo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlGrupo = New DevExpress.XtraGrid.GridControl()
        Me.grdViewGrupo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cboSetorCardapio = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcgGrupo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciSetorCardapio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrupo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSubGrupo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSelecao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciStatus = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciVinculados = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlVinculados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewVinculados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutoSelecao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutoSelecao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlSubGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSubGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSetorCardapio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSetorCardapio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSubGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSelecao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVinculados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnGravar, Me.btnAtivar, Me.btnFechar, Me.btnVincularComandas})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 5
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
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 93)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Gravar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGravar.Id = 1
        Me.btnGravar.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources.save
        Me.btnGravar.Name = "btnGravar"
        '
        'btnAtivar
        '
        Me.btnAtivar.Caption = "Ativar " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cardápio"
        Me.btnAtivar.Id = 2
        Me.btnAtivar.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources.check
        Me.btnAtivar.Name = "btnAtivar"
        '
        'btnFechar
        '
        Me.btnFechar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnFechar.Id = 3
        Me.btnFechar.ImageOptions.LargeImage = Global.GwCadastro.My.Resources.Resources.voltar
        Me.btnFechar.Name = "btnFechar"
        '
        'btnVincularComandas
        '
        Me.btnVincularComandas.Caption = "Vincular Comandas"
        Me.btnVincularComandas.Id = 4
        Me.btnVincularComandas.ImageOptions.Image = CType(resources.GetObject("btnVincularComandas.ImageOptions.Image"), System.Drawing.Image)
        Me.btnVincularComandas.ImageOptions.LargeImage = CType(resources.GetObject("btnVincularComandas.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnVincularComandas.Name = "btnVincularComandas"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup4, Me.RibbonPageGroup3})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnGravar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnAtivar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnVincularComandas)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnFechar)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 704)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.lblStatus)
        Me.lcBase.Controls.Add(Me.grdControlVinculados)
        Me.lcBase.Controls.Add(Me.grdControlProdutoSelecao)
        Me.lcBase.Controls.Add(Me.grdControlSubGrupo)
        Me.lcBase.Controls.Add(Me.grdControlGrupo)
        Me.lcBase.Controls.Add(Me.cboSetorCardapio)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 93)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgGrupo
        Me.lcBase.Size = New System.Drawing.Size(1008, 611)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'lblStatus
        '
        Me.lblStatus.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Appearance.Options.UseFont = True
        Me.lblStatus.Location = New System.Drawing.Point(758, 28)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(238, 33)
        Me.lblStatus.TabIndex = 9
        '
        'grdControlVinculados
        '
        Me.grdControlVinculados.Location = New System.Drawing.Point(644, 81)
        Me.grdControlVinculados.MainView = Me.grdViewVinculados
        Me.grdControlVinculados.MenuManager = Me.RibbonControl1
        Me.grdControlVinculados.Name = "grdControlVinculados"
        Me.grdControlVinculados.Size = New System.Drawing.Size(352, 518)
        Me.grdControlVinculados.TabIndex = 8
        Me.grdControlVinculados.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewVinculados})
        '
        'grdViewVinculados
        '
        Me.grdViewVinculados.GridControl = Me.grdControlVinculados
        Me.grdViewVinculados.Name = "grdViewVinculados"
        '
        'grdControlProdutoSelecao
        '
        Me.grdControlProdutoSelecao.Location = New System.Drawing.Point(390, 81)
        Me.grdControlProdutoSelecao.MainView = Me.grdViewProdutoSelecao
        Me.grdControlProdutoSelecao.MenuManager = Me.RibbonControl1
        Me.grdControlProdutoSelecao.Name = "grdControlProdutoSelecao"
        Me.grdControlProdutoSelecao.Size = New System.Drawing.Size(250, 518)
        Me.grdControlProdutoSelecao.TabIndex = 7
        Me.grdControlProdutoSelecao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutoSelecao})
        '
        'grdViewProdutoSelecao
        '
        Me.grdViewProdutoSelecao.GridControl = Me.grdControlProdutoSelecao
        Me.grdViewProdutoSelecao.Name = "grdViewProdutoSelecao"
        '
        'grdControlSubGrupo
        '
        Me.grdControlSubGrupo.Location = New System.Drawing.Point(186, 81)
        Me.grdControlSubGrupo.MainView = Me.grdViewSubGrupo
        Me.grdControlSubGrupo.MenuManager = Me.RibbonControl1
        Me.grdControlSubGrupo.Name = "grdControlSubGrupo"
        Me.grdControlSubGrupo.Size = New System.Drawing.Size(200, 518)
        Me.grdControlSubGrupo.TabIndex = 6
        Me.grdControlSubGrupo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSubGrupo})
        '
        'grdViewSubGrupo
        '
        Me.grdViewSubGrupo.GridControl = Me.grdControlSubGrupo
        Me.grdViewSubGrupo.Name = "grdViewSubGrupo"
        '
        'grdControlGrupo
        '
        Me.grdControlGrupo.Location = New System.Drawing.Point(12, 81)
        Me.grdControlGrupo.MainView = Me.grdViewGrupo
        Me.grdControlGrupo.MenuManager = Me.RibbonControl1
        Me.grdControlGrupo.Name = "grdControlGrupo"
        Me.grdControlGrupo.Size = New System.Drawing.Size(170, 518)
        Me.grdControlGrupo.TabIndex = 5
        Me.grdControlGrupo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewGrupo})
        '
        'grdViewGrupo
        '
        Me.grdViewGrupo.GridControl = Me.grdControlGrupo
        Me.grdViewGrupo.Name = "grdViewGrupo"
        '
        'cboSetorCardapio
        '
        Me.cboSetorCardapio.Location = New System.Drawing.Point(12, 31)
        Me.cboSetorCardapio.MenuManager = Me.RibbonControl1
        Me.cboSetorCardapio.Name = "cboSetorCardapio"
        Me.cboSetorCardapio.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSetorCardapio.Properties.Appearance.Options.UseFont = True
        Me.cboSetorCardapio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSetorCardapio.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboSetorCardapio.Size = New System.Drawing.Size(742, 26)
        Me.cboSetorCardapio.TabIndex = 4
        '
        'lcgGrupo
        '
        Me.lcgGrupo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgGrupo.GroupBordersVisible = False
        Me.lcgGrupo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciSetorCardapio, Me.lciGrupo, Me.lciSubGrupo, Me.lciSelecao, Me.lciStatus, Me.lciVinculados})
        Me.lcgGrupo.Name = "lcgGrupo"
        Me.lcgGrupo.Size = New System.Drawing.Size(1008, 611)
        Me.lcgGrupo.TextVisible = False
        '
        'lciSetorCardapio
        '
        Me.lciSetorCardapio.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciSetorCardapio.AppearanceItemCaption.Options.UseFont = True
        Me.lciSetorCardapio.Control = Me.cboSetorCardapio
        Me.lciSetorCardapio.Location = New System.Drawing.Point(0, 0)
        Me.lciSetorCardapio.MaxSize = New System.Drawing.Size(0, 53)
        Me.lciSetorCardapio.MinSize = New System.Drawing.Size(154, 53)
        Me.lciSetorCardapio.Name = "lciSetorCardapio"
        Me.lciSetorCardapio.Size = New System.Drawing.Size(746, 53)
        Me.lciSetorCardapio.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSetorCardapio.Text = "Setor Cardápio"
        Me.lciSetorCardapio.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSetorCardapio.TextSize = New System.Drawing.Size(183, 16)
        '
        'lciGrupo
        '
        Me.lciGrupo.Control = Me.grdControlGrupo
        Me.lciGrupo.Location = New System.Drawing.Point(0, 53)
        Me.lciGrupo.MaxSize = New System.Drawing.Size(174, 0)
        Me.lciGrupo.MinSize = New System.Drawing.Size(174, 40)
        Me.lciGrupo.Name = "lciGrupo"
        Me.lciGrupo.Size = New System.Drawing.Size(174, 538)
        Me.lciGrupo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrupo.Text = "Grupo"
        Me.lciGrupo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrupo.TextSize = New System.Drawing.Size(183, 13)
        '
        'lciSubGrupo
        '
        Me.lciSubGrupo.Control = Me.grdControlSubGrupo
        Me.lciSubGrupo.Location = New System.Drawing.Point(174, 53)
        Me.lciSubGrupo.MaxSize = New System.Drawing.Size(204, 0)
        Me.lciSubGrupo.MinSize = New System.Drawing.Size(204, 40)
        Me.lciSubGrupo.Name = "lciSubGrupo"
        Me.lciSubGrupo.Size = New System.Drawing.Size(204, 538)
        Me.lciSubGrupo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSubGrupo.Text = "SubGrupo"
        Me.lciSubGrupo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSubGrupo.TextSize = New System.Drawing.Size(183, 13)
        '
        'lciSelecao
        '
        Me.lciSelecao.Control = Me.grdControlProdutoSelecao
        Me.lciSelecao.Location = New System.Drawing.Point(378, 53)
        Me.lciSelecao.MaxSize = New System.Drawing.Size(254, 0)
        Me.lciSelecao.MinSize = New System.Drawing.Size(254, 40)
        Me.lciSelecao.Name = "lciSelecao"
        Me.lciSelecao.Size = New System.Drawing.Size(254, 538)
        Me.lciSelecao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSelecao.Text = "Seleção"
        Me.lciSelecao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSelecao.TextSize = New System.Drawing.Size(183, 13)
        '
        'lciStatus
        '
        Me.lciStatus.Control = Me.lblStatus
        Me.lciStatus.Location = New System.Drawing.Point(746, 0)
        Me.lciStatus.MaxSize = New System.Drawing.Size(242, 0)
        Me.lciStatus.MinSize = New System.Drawing.Size(242, 17)
        Me.lciStatus.Name = "lciStatus"
        Me.lciStatus.Size = New System.Drawing.Size(242, 53)
        Me.lciStatus.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciStatus.Text = "Status"
        Me.lciStatus.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciStatus.TextSize = New System.Drawing.Size(183, 13)
        '
        'lciVinculados
        '
        Me.lciVinculados.Control = Me.grdControlVinculados
        Me.lciVinculados.Location = New System.Drawing.Point(632, 53)
        Me.lciVinculados.Name = "lciVinculados"
        Me.lciVinculados.Size = New System.Drawing.Size(356, 538)
        Me.lciVinculados.Text = "Vinculados (Delete = exclui o produto)"
        Me.lciVinculados.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciVinculados.TextSize = New System.Drawing.Size(183, 13)
        '
        'frm_cadastro_produto_cardapio_setor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_cadastro_produto_cardapio_setor"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cardápio por Setores"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlVinculados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewVinculados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutoSelecao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutoSelecao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlSubGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSubGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSetorCardapio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSetorCardapio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSubGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSelecao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciVinculados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgGrupo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlVinculados As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewVinculados As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlProdutoSelecao As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutoSelecao As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlSubGrupo As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewSubGrupo As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlGrupo As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewGrupo As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lciSetorCardapio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrupo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSubGrupo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSelecao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciVinculados As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciStatus As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAtivar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnFechar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnVincularComandas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cboSetorCardapio As DevExpress.XtraEditors.ComboBoxEdit
End Class
