<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_gerenciador
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_gerenciador))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.lblServidor = New DevExpress.XtraBars.BarStaticItem()
        Me.lblStatus = New DevExpress.XtraBars.BarStaticItem()
        Me.btnZerarSpool = New DevExpress.XtraBars.BarButtonItem()
        Me.lblNumeroCaixa = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.pcLogo = New DevExpress.XtraEditors.PictureEdit()
        Me.grdControlImpressor = New DevExpress.XtraGrid.GridControl()
        Me.grdViewImpressor = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.impressora = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TileViewColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLogo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tmrImpressao = New System.Windows.Forms.Timer()
        Me.components = New System.ComponentModel.Container()
        Me.notificacao = New System.Windows.Forms.NotifyIcon(Me.components)
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.pcLogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlImpressor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewImpressor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FormAssistant1
        '
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.lblEmpresa, Me.lblServidor, Me.lblStatus, Me.btnZerarSpool, Me.lblNumeroCaixa})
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
        Me.RibbonControl1.Size = New System.Drawing.Size(984, 93)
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
        Me.lblServidor.Name = "lblServidor"
        '
        'lblStatus
        '
        Me.lblStatus.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblStatus.Id = 3
        Me.lblStatus.ImageOptions.Image = CType(resources.GetObject("lblStatus.ImageOptions.Image"), System.Drawing.Image)
        Me.lblStatus.ImageOptions.LargeImage = CType(resources.GetObject("lblStatus.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.lblStatus.Name = "lblStatus"
        '
        'btnZerarSpool
        '
        Me.btnZerarSpool.Caption = "Zerar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Spool"
        Me.btnZerarSpool.Id = 4
        Me.btnZerarSpool.ImageOptions.Image = CType(resources.GetObject("btnZerarSpool.ImageOptions.Image"), System.Drawing.Image)
        Me.btnZerarSpool.ImageOptions.LargeImage = CType(resources.GetObject("btnZerarSpool.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnZerarSpool.Name = "btnZerarSpool"
        '
        'lblNumeroCaixa
        '
        Me.lblNumeroCaixa.Id = 5
        Me.lblNumeroCaixa.ImageOptions.Image = CType(resources.GetObject("lblNumeroCaixa.ImageOptions.Image"), System.Drawing.Image)
        Me.lblNumeroCaixa.ImageOptions.LargeImage = CType(resources.GetObject("lblNumeroCaixa.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.lblNumeroCaixa.Name = "lblNumeroCaixa"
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
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnZerarSpool)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblServidor)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblStatus)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblNumeroCaixa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 608)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(984, 25)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.pcLogo)
        Me.lcBase.Controls.Add(Me.grdControlImpressor)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 93)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.LayoutControlGroup1
        Me.lcBase.Size = New System.Drawing.Size(984, 515)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'pcLogo
        '
        Me.pcLogo.EditValue = resources.GetObject("pcLogo.EditValue")
        Me.pcLogo.Location = New System.Drawing.Point(772, 12)
        Me.pcLogo.MenuManager = Me.RibbonControl1
        Me.pcLogo.Name = "pcLogo"
        Me.pcLogo.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.pcLogo.Properties.ShowMenu = False
        Me.pcLogo.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.pcLogo.Size = New System.Drawing.Size(200, 200)
        Me.pcLogo.TabIndex = 5
        '
        'grdControlImpressor
        '
        Me.grdControlImpressor.Location = New System.Drawing.Point(12, 12)
        Me.grdControlImpressor.MainView = Me.grdViewImpressor
        Me.grdControlImpressor.MenuManager = Me.RibbonControl1
        Me.grdControlImpressor.Name = "grdControlImpressor"
        Me.grdControlImpressor.Size = New System.Drawing.Size(756, 491)
        Me.grdControlImpressor.TabIndex = 4
        Me.grdControlImpressor.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewImpressor})
        '
        'grdViewImpressor
        '
        Me.grdViewImpressor.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.impressora, Me.TileViewColumn1})
        Me.grdViewImpressor.GridControl = Me.grdControlImpressor
        Me.grdViewImpressor.Name = "grdViewImpressor"
        '
        'impressora
        '
        Me.impressora.FieldName = "impressora"
        Me.impressora.Name = "impressora"
        Me.impressora.Visible = True
        Me.impressora.VisibleIndex = 0
        '
        'TileViewColumn1
        '
        Me.TileViewColumn1.Caption = "TileViewColumn1"
        Me.TileViewColumn1.Name = "TileViewColumn1"
        Me.TileViewColumn1.Visible = True
        Me.TileViewColumn1.VisibleIndex = 1
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.lciLogo})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(984, 515)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlImpressor
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(760, 495)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'lciLogo
        '
        Me.lciLogo.Control = Me.pcLogo
        Me.lciLogo.Location = New System.Drawing.Point(760, 0)
        Me.lciLogo.MaxSize = New System.Drawing.Size(204, 204)
        Me.lciLogo.MinSize = New System.Drawing.Size(204, 24)
        Me.lciLogo.Name = "lciLogo"
        Me.lciLogo.Size = New System.Drawing.Size(204, 495)
        Me.lciLogo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLogo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLogo.TextVisible = False
        '
        'tmrImpressao
        '
        Me.tmrImpressao.Interval = 1000
        '
        'notificacao
        '
        Me.notificacao.Icon = CType(resources.GetObject("notificacao.Icon"), System.Drawing.Icon)
        Me.notificacao.Text = "GwImpressor"
        Me.notificacao.Visible = True
        '
        'frm_gerenciador
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 633)
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_gerenciador"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cydarel Impressor"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.pcLogo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlImpressor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewImpressor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlImpressor As DevExpress.XtraGrid.GridControl
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcLogo As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lciLogo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblServidor As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents tmrImpressao As System.Windows.Forms.Timer
    Friend WithEvents notificacao As System.Windows.Forms.NotifyIcon
    Friend WithEvents grdViewImpressor As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents impressora As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TileViewColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblStatus As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnZerarSpool As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblNumeroCaixa As DevExpress.XtraBars.BarStaticItem

End Class
