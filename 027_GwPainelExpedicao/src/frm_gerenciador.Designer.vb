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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_gerenciador))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnMenuPronto = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCancelar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFechar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlPronto = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPronto = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnControle = New DevExpress.XtraEditors.SimpleButton()
        Me.txtNumeroControle = New DevExpress.XtraEditors.TextEdit()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciNumeroControle = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnControle = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grupoLimpaHistorico = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnLimpaHistorico = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlPronto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPronto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroControle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNumeroControle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnControle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnMenuPronto, Me.btnCancelar, Me.btnFechar, Me.btnLimpaHistorico})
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
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 95)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnMenuPronto
        '
        Me.btnMenuPronto.Caption = "Pronto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnMenuPronto.Id = 1
        Me.btnMenuPronto.ImageOptions.Image = CType(resources.GetObject("btnMenuPronto.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMenuPronto.ImageOptions.LargeImage = CType(resources.GetObject("btnMenuPronto.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnMenuPronto.Name = "btnMenuPronto"
        '
        'btnCancelar
        '
        Me.btnCancelar.Caption = "Cancelar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F8)"
        Me.btnCancelar.Id = 2
        Me.btnCancelar.ImageOptions.Image = CType(resources.GetObject("btnCancelar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageOptions.LargeImage = CType(resources.GetObject("btnCancelar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnCancelar.Name = "btnCancelar"
        '
        'btnFechar
        '
        Me.btnFechar.Caption = "Fechar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sistema"
        Me.btnFechar.Id = 3
        Me.btnFechar.ImageOptions.Image = CType(resources.GetObject("btnFechar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFechar.ImageOptions.LargeImage = CType(resources.GetObject("btnFechar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFechar.Name = "btnFechar"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.grupoLimpaHistorico, Me.RibbonPageGroup3})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnMenuPronto)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnCancelar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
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
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 702)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 27)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.grdControlPronto)
        Me.lcBase.Controls.Add(Me.btnControle)
        Me.lcBase.Controls.Add(Me.txtNumeroControle)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 95)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1063, 441, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1008, 607)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'grdControlPronto
        '
        Me.grdControlPronto.Location = New System.Drawing.Point(12, 77)
        Me.grdControlPronto.MainView = Me.grdViewPronto
        Me.grdControlPronto.MenuManager = Me.RibbonControl1
        Me.grdControlPronto.Name = "grdControlPronto"
        Me.grdControlPronto.Size = New System.Drawing.Size(984, 518)
        Me.grdControlPronto.TabIndex = 6
        Me.grdControlPronto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPronto})
        '
        'grdViewPronto
        '
        Me.grdViewPronto.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewPronto.Appearance.Row.Options.UseFont = True
        Me.grdViewPronto.GridControl = Me.grdControlPronto
        Me.grdViewPronto.Name = "grdViewPronto"
        '
        'btnControle
        '
        Me.btnControle.ImageOptions.Image = CType(resources.GetObject("btnControle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnControle.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnControle.Location = New System.Drawing.Point(896, 12)
        Me.btnControle.Name = "btnControle"
        Me.btnControle.Size = New System.Drawing.Size(100, 61)
        Me.btnControle.TabIndex = 5
        '
        'txtNumeroControle
        '
        Me.txtNumeroControle.EditValue = ""
        Me.txtNumeroControle.Location = New System.Drawing.Point(12, 38)
        Me.txtNumeroControle.MenuManager = Me.RibbonControl1
        Me.txtNumeroControle.Name = "txtNumeroControle"
        Me.txtNumeroControle.Properties.Appearance.BackColor = System.Drawing.Color.Black
        Me.txtNumeroControle.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroControle.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtNumeroControle.Properties.Appearance.Options.UseBackColor = True
        Me.txtNumeroControle.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroControle.Properties.Appearance.Options.UseForeColor = True
        Me.txtNumeroControle.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNumeroControle.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtNumeroControle.Size = New System.Drawing.Size(880, 30)
        Me.txtNumeroControle.TabIndex = 4
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciNumeroControle, Me.lciBtnControle, Me.LayoutControlItem3})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(1008, 607)
        Me.lcgBase.TextVisible = False
        '
        'lciNumeroControle
        '
        Me.lciNumeroControle.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciNumeroControle.AppearanceItemCaption.Options.UseFont = True
        Me.lciNumeroControle.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lciNumeroControle.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lciNumeroControle.Control = Me.txtNumeroControle
        Me.lciNumeroControle.Location = New System.Drawing.Point(0, 0)
        Me.lciNumeroControle.MaxSize = New System.Drawing.Size(0, 65)
        Me.lciNumeroControle.MinSize = New System.Drawing.Size(154, 65)
        Me.lciNumeroControle.Name = "lciNumeroControle"
        Me.lciNumeroControle.Size = New System.Drawing.Size(884, 65)
        Me.lciNumeroControle.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNumeroControle.Text = "Nº Senha/Controle"
        Me.lciNumeroControle.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNumeroControle.TextSize = New System.Drawing.Size(182, 23)
        '
        'lciBtnControle
        '
        Me.lciBtnControle.Control = Me.btnControle
        Me.lciBtnControle.Location = New System.Drawing.Point(884, 0)
        Me.lciBtnControle.MaxSize = New System.Drawing.Size(104, 0)
        Me.lciBtnControle.MinSize = New System.Drawing.Size(104, 26)
        Me.lciBtnControle.Name = "lciBtnControle"
        Me.lciBtnControle.Size = New System.Drawing.Size(104, 65)
        Me.lciBtnControle.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnControle.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnControle.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.grdControlPronto
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 65)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(988, 522)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'grupoLimpaHistorico
        '
        Me.grupoLimpaHistorico.AllowTextClipping = False
        Me.grupoLimpaHistorico.ItemLinks.Add(Me.btnLimpaHistorico)
        Me.grupoLimpaHistorico.Name = "grupoLimpaHistorico"
        Me.grupoLimpaHistorico.ShowCaptionButton = False
        '
        'btnLimpaHistorico
        '
        Me.btnLimpaHistorico.Caption = "Limpar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Histórico"
        Me.btnLimpaHistorico.Id = 4
        Me.btnLimpaHistorico.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.btnLimpaHistorico.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnLimpaHistorico.Name = "btnLimpaHistorico"
        '
        'frm_gerenciador
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_gerenciador"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Expedição de Pedidos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlPronto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPronto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroControle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNumeroControle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnControle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlPronto As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPronto As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnControle As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtNumeroControle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciNumeroControle As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnControle As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnMenuPronto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCancelar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnFechar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnLimpaHistorico As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoLimpaHistorico As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
