<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_fiscal_listagem_sat
    Inherits DevExpress.XtraBars.FluentDesignSystem.FluentDesignForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_fiscal_listagem_sat))
        Me.FormAssistant2 = New DevExpress.XtraBars.FormAssistant()
        Me.FluentDesignFormControl1 = New DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormControl()
        Me.lblBarRelalizandoDownload = New DevExpress.XtraBars.BarStaticItem()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.btnVoltar = New DevExpress.XtraEditors.SimpleButton()
        Me.grdControlBaixarDll = New DevExpress.XtraGrid.GridControl()
        Me.grdViewBaixarDll = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnBaixarDll = New DevExpress.XtraEditors.SimpleButton()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBotaoBaixar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciGridDrivers = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciVoltar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FluentDesignFormContainer1 = New DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormContainer()
        CType(Me.FluentDesignFormControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlBaixarDll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewBaixarDll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBotaoBaixar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGridDrivers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVoltar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FluentDesignFormControl1
        '
        Me.FluentDesignFormControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.FluentDesignFormControl1.FluentDesignForm = Me
        Me.FluentDesignFormControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.lblBarRelalizandoDownload})
        Me.FluentDesignFormControl1.Location = New System.Drawing.Point(0, 0)
        Me.FluentDesignFormControl1.Name = "FluentDesignFormControl1"
        Me.FluentDesignFormControl1.Size = New System.Drawing.Size(590, 27)
        Me.FluentDesignFormControl1.TabIndex = 2
        Me.FluentDesignFormControl1.TabStop = False
        Me.FluentDesignFormControl1.TitleItemLinks.Add(Me.lblBarRelalizandoDownload)
        '
        'lblBarRelalizandoDownload
        '
        Me.lblBarRelalizandoDownload.Caption = "Realizando Download Aguarde..."
        Me.lblBarRelalizandoDownload.Id = 0
        Me.lblBarRelalizandoDownload.Name = "lblBarRelalizandoDownload"
        Me.lblBarRelalizandoDownload.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.btnVoltar)
        Me.lcBase.Controls.Add(Me.grdControlBaixarDll)
        Me.lcBase.Controls.Add(Me.btnBaixarDll)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 27)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(642, 214, 650, 400))
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(590, 468)
        Me.lcBase.TabIndex = 3
        Me.lcBase.Text = "LayoutControl1"
        '
        'btnVoltar
        '
        Me.btnVoltar.ImageOptions.Image = CType(resources.GetObject("btnVoltar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnVoltar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnVoltar.Location = New System.Drawing.Point(324, 12)
        Me.btnVoltar.Name = "btnVoltar"
        Me.btnVoltar.Size = New System.Drawing.Size(100, 40)
        Me.btnVoltar.StyleController = Me.lcBase
        Me.btnVoltar.TabIndex = 6
        Me.btnVoltar.Text = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(ESC)"
        '
        'grdControlBaixarDll
        '
        Me.grdControlBaixarDll.Location = New System.Drawing.Point(12, 56)
        Me.grdControlBaixarDll.MainView = Me.grdViewBaixarDll
        Me.grdControlBaixarDll.Name = "grdControlBaixarDll"
        Me.grdControlBaixarDll.Size = New System.Drawing.Size(566, 400)
        Me.grdControlBaixarDll.TabIndex = 5
        Me.grdControlBaixarDll.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewBaixarDll})
        '
        'grdViewBaixarDll
        '
        Me.grdViewBaixarDll.GridControl = Me.grdControlBaixarDll
        Me.grdViewBaixarDll.Name = "grdViewBaixarDll"
        Me.grdViewBaixarDll.OptionsView.ShowGroupPanel = False
        '
        'btnBaixarDll
        '
        Me.btnBaixarDll.ImageOptions.Image = CType(resources.GetObject("btnBaixarDll.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBaixarDll.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnBaixarDll.Location = New System.Drawing.Point(428, 12)
        Me.btnBaixarDll.Name = "btnBaixarDll"
        Me.btnBaixarDll.Size = New System.Drawing.Size(150, 40)
        Me.btnBaixarDll.StyleController = Me.lcBase
        Me.btnBaixarDll.TabIndex = 4
        Me.btnBaixarDll.Text = "Baixar DLL" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBotaoBaixar, Me.EmptySpaceItem2, Me.lciGridDrivers, Me.lciVoltar})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(590, 468)
        Me.lcgBase.TextVisible = False
        '
        'lciBotaoBaixar
        '
        Me.lciBotaoBaixar.Control = Me.btnBaixarDll
        Me.lciBotaoBaixar.Location = New System.Drawing.Point(416, 0)
        Me.lciBotaoBaixar.MaxSize = New System.Drawing.Size(154, 0)
        Me.lciBotaoBaixar.MinSize = New System.Drawing.Size(154, 44)
        Me.lciBotaoBaixar.Name = "lciBotaoBaixar"
        Me.lciBotaoBaixar.Size = New System.Drawing.Size(154, 44)
        Me.lciBotaoBaixar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBotaoBaixar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBotaoBaixar.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(312, 44)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciGridDrivers
        '
        Me.lciGridDrivers.Control = Me.grdControlBaixarDll
        Me.lciGridDrivers.Location = New System.Drawing.Point(0, 44)
        Me.lciGridDrivers.Name = "lciGridDrivers"
        Me.lciGridDrivers.Size = New System.Drawing.Size(570, 404)
        Me.lciGridDrivers.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGridDrivers.TextVisible = False
        '
        'lciVoltar
        '
        Me.lciVoltar.Control = Me.btnVoltar
        Me.lciVoltar.Location = New System.Drawing.Point(312, 0)
        Me.lciVoltar.MaxSize = New System.Drawing.Size(154, 0)
        Me.lciVoltar.MinSize = New System.Drawing.Size(104, 44)
        Me.lciVoltar.Name = "lciVoltar"
        Me.lciVoltar.Size = New System.Drawing.Size(104, 44)
        Me.lciVoltar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciVoltar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciVoltar.TextVisible = False
        '
        'FluentDesignFormContainer1
        '
        Me.FluentDesignFormContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FluentDesignFormContainer1.Location = New System.Drawing.Point(0, 27)
        Me.FluentDesignFormContainer1.Name = "FluentDesignFormContainer1"
        Me.FluentDesignFormContainer1.Size = New System.Drawing.Size(590, 468)
        Me.FluentDesignFormContainer1.TabIndex = 4
        '
        'frm_fiscal_listagem_sat
        '
        Me.ClientSize = New System.Drawing.Size(590, 495)
        Me.ControlContainer = Me.FluentDesignFormContainer1
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.FluentDesignFormContainer1)
        Me.Controls.Add(Me.FluentDesignFormControl1)
        Me.FluentDesignFormControl = Me.FluentDesignFormControl1
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_fiscal_listagem_sat"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Download DLL SAT"
        CType(Me.FluentDesignFormControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlBaixarDll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewBaixarDll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBotaoBaixar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGridDrivers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciVoltar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents TabFormContentContainer1 As DevExpress.XtraBars.TabFormContentContainer
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents AccordionControl1 As DevExpress.XtraBars.Navigation.AccordionControl
    Friend WithEvents AccordionControlElement1 As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents FormAssistant2 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents FluentDesignFormControl1 As DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormControl
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents grdControlBaixarDll As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewBaixarDll As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnBaixarDll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciBotaoBaixar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciGridDrivers As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FluentDesignFormContainer1 As DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormContainer
    Friend WithEvents btnVoltar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciVoltar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblBarRelalizandoDownload As DevExpress.XtraBars.BarStaticItem
End Class
