<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_gerenciador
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_gerenciador))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.lblServidor = New DevExpress.XtraBars.BarStaticItem()
        Me.lblLimitador = New DevExpress.XtraBars.BarStaticItem()
        Me.lblVersao = New DevExpress.XtraBars.BarStaticItem()
        Me.btnFechar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.tmrSolicitacoes = New System.Windows.Forms.Timer(Me.components)
        Me.notificacao = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.grdControlStatus = New DevExpress.XtraGrid.GridControl()
        Me.grdViewStatus = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGrid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLogo = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.lblEmpresa, Me.lblServidor, Me.lblLimitador, Me.lblVersao, Me.btnFechar})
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
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 94)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Id = 1
        Me.lblEmpresa.ImageOptions.Image = CType(resources.GetObject("lblEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.lblEmpresa.ImageOptions.LargeImage = CType(resources.GetObject("lblEmpresa.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        '
        'lblServidor
        '
        Me.lblServidor.Id = 2
        Me.lblServidor.ImageOptions.Image = CType(resources.GetObject("lblServidor.ImageOptions.Image"), System.Drawing.Image)
        Me.lblServidor.ImageOptions.LargeImage = CType(resources.GetObject("lblServidor.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.lblServidor.Name = "lblServidor"
        '
        'lblLimitador
        '
        Me.lblLimitador.Id = 3
        Me.lblLimitador.ImageOptions.Image = CType(resources.GetObject("lblLimitador.ImageOptions.Image"), System.Drawing.Image)
        Me.lblLimitador.ImageOptions.LargeImage = CType(resources.GetObject("lblLimitador.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.lblLimitador.Name = "lblLimitador"
        '
        'lblVersao
        '
        Me.lblVersao.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblVersao.Id = 4
        Me.lblVersao.ImageOptions.Image = CType(resources.GetObject("lblVersao.ImageOptions.Image"), System.Drawing.Image)
        Me.lblVersao.ImageOptions.LargeImage = CType(resources.GetObject("lblVersao.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.lblVersao.Name = "lblVersao"
        '
        'btnFechar
        '
        Me.btnFechar.Caption = "Fechar"
        Me.btnFechar.Id = 5
        Me.btnFechar.ImageOptions.Image = CType(resources.GetObject("btnFechar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFechar.ImageOptions.LargeImage = CType(resources.GetObject("btnFechar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFechar.Name = "btnFechar"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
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
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblServidor)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblLimitador)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblVersao)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 634)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 28)
        '
        'tmrSolicitacoes
        '
        Me.tmrSolicitacoes.Interval = 1000
        '
        'notificacao
        '
        Me.notificacao.Icon = CType(resources.GetObject("notificacao.Icon"), System.Drawing.Icon)
        Me.notificacao.Text = "Gerenciador Cupom Fiscal (Cydarel)"
        Me.notificacao.Visible = True
        '
        'grdControlStatus
        '
        Me.grdControlStatus.Location = New System.Drawing.Point(12, 12)
        Me.grdControlStatus.MainView = Me.grdViewStatus
        Me.grdControlStatus.MenuManager = Me.RibbonControl1
        Me.grdControlStatus.Name = "grdControlStatus"
        Me.grdControlStatus.Size = New System.Drawing.Size(710, 516)
        Me.grdControlStatus.TabIndex = 2
        Me.grdControlStatus.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewStatus})
        '
        'grdViewStatus
        '
        Me.grdViewStatus.GridControl = Me.grdControlStatus
        Me.grdViewStatus.Name = "grdViewStatus"
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.PictureEdit1)
        Me.lcBase.Controls.Add(Me.grdControlStatus)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 94)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1063, 385, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.LayoutControlGroup1
        Me.lcBase.Size = New System.Drawing.Size(1008, 540)
        Me.lcBase.TabIndex = 5
        Me.lcBase.Text = "LayoutControl1"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = My.Resources.Resources.logo_gw
        Me.PictureEdit1.Location = New System.Drawing.Point(726, 12)
        Me.PictureEdit1.MenuManager = Me.RibbonControl1
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Size = New System.Drawing.Size(270, 516)
        Me.PictureEdit1.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGrid, Me.lciLogo})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1008, 540)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciGrid
        '
        Me.lciGrid.Control = Me.grdControlStatus
        Me.lciGrid.Location = New System.Drawing.Point(0, 0)
        Me.lciGrid.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGrid.Name = "lciGrid"
        Me.lciGrid.Size = New System.Drawing.Size(714, 520)
        Me.lciGrid.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrid.TextVisible = False
        '
        'lciLogo
        '
        Me.lciLogo.Control = Me.PictureEdit1
        Me.lciLogo.Location = New System.Drawing.Point(714, 0)
        Me.lciLogo.MaxSize = New System.Drawing.Size(274, 0)
        Me.lciLogo.MinSize = New System.Drawing.Size(274, 24)
        Me.lciLogo.Name = "lciLogo"
        Me.lciLogo.Size = New System.Drawing.Size(274, 520)
        Me.lciLogo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLogo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLogo.TextVisible = False
        '
        'frm_gerenciador
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 662)
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_gerenciador"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gerenciador Documentos Fiscais"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblServidor As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblLimitador As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblVersao As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents tmrSolicitacoes As System.Windows.Forms.Timer
    Friend WithEvents notificacao As System.Windows.Forms.NotifyIcon
    Friend WithEvents btnFechar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grdControlStatus As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewStatus As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciGrid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lciLogo As DevExpress.XtraLayout.LayoutControlItem
End Class
