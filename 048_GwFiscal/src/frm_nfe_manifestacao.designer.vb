<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_nfe_manifestacao
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_nfe_manifestacao))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnCiencia = New DevExpress.XtraBars.BarButtonItem()
        Me.btnConfirmacao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDesconheco = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNaoReconheco = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDownloadXml = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFechar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.btnProcura = New DevExpress.XtraEditors.SimpleButton()
        Me.grdControlNFe = New DevExpress.XtraGrid.GridControl()
        Me.grdViewNFe = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlMenu = New DevExpress.XtraGrid.GridControl()
        Me.grdViewMenu = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtFinal = New DevExpress.XtraEditors.DateEdit()
        Me.dtInicial = New DevExpress.XtraEditors.DateEdit()
        Me.lcGrupo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciDataInicial = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciDataFinal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMenu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlNFe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewNFe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataInicial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataFinal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnCiencia, Me.btnConfirmacao, Me.btnDesconheco, Me.btnNaoReconheco, Me.btnDownloadXml, Me.btnImprimir, Me.btnFechar})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 8
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.ShowOnMultiplePages
        Me.RibbonControl1.ShowQatLocationSelector = False
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 95)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnCiencia
        '
        Me.btnCiencia.Caption = "Ciência" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Operação"
        Me.btnCiencia.Id = 1
        Me.btnCiencia.ImageOptions.Image = CType(resources.GetObject("btnCiencia.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCiencia.ImageOptions.LargeImage = CType(resources.GetObject("btnCiencia.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnCiencia.Name = "btnCiencia"
        '
        'btnConfirmacao
        '
        Me.btnConfirmacao.Caption = "Confirmação" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Operação"
        Me.btnConfirmacao.Id = 2
        Me.btnConfirmacao.ImageOptions.Image = CType(resources.GetObject("btnConfirmacao.ImageOptions.Image"), System.Drawing.Image)
        Me.btnConfirmacao.ImageOptions.LargeImage = CType(resources.GetObject("btnConfirmacao.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnConfirmacao.Name = "btnConfirmacao"
        '
        'btnDesconheco
        '
        Me.btnDesconheco.Caption = "Desconheço" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Operação"
        Me.btnDesconheco.Id = 3
        Me.btnDesconheco.ImageOptions.Image = CType(resources.GetObject("btnDesconheco.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDesconheco.ImageOptions.LargeImage = CType(resources.GetObject("btnDesconheco.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDesconheco.Name = "btnDesconheco"
        '
        'btnNaoReconheco
        '
        Me.btnNaoReconheco.Caption = "Não Reconheço" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Operação"
        Me.btnNaoReconheco.Id = 4
        Me.btnNaoReconheco.ImageOptions.Image = CType(resources.GetObject("btnNaoReconheco.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNaoReconheco.ImageOptions.LargeImage = CType(resources.GetObject("btnNaoReconheco.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnNaoReconheco.Name = "btnNaoReconheco"
        '
        'btnDownloadXml
        '
        Me.btnDownloadXml.Caption = "Download" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Xml"
        Me.btnDownloadXml.Id = 5
        Me.btnDownloadXml.ImageOptions.Image = CType(resources.GetObject("btnDownloadXml.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDownloadXml.ImageOptions.LargeImage = CType(resources.GetObject("btnDownloadXml.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDownloadXml.Name = "btnDownloadXml"
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Danfe"
        Me.btnImprimir.Id = 6
        Me.btnImprimir.ImageOptions.Image = CType(resources.GetObject("btnImprimir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageOptions.LargeImage = CType(resources.GetObject("btnImprimir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnImprimir.Name = "btnImprimir"
        '
        'btnFechar
        '
        Me.btnFechar.Caption = "Fechar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnFechar.Id = 7
        Me.btnFechar.ImageOptions.Image = CType(resources.GetObject("btnFechar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFechar.ImageOptions.LargeImage = CType(resources.GetObject("btnFechar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFechar.Name = "btnFechar"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup5, Me.RibbonPageGroup6, Me.RibbonPageGroup7})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnCiencia)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnConfirmacao)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnDesconheco)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnNaoReconheco)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnDownloadXml)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnImprimir)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.AllowTextClipping = False
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnFechar)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.ShowCaptionButton = False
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
        Me.lcBase.Controls.Add(Me.btnProcura)
        Me.lcBase.Controls.Add(Me.grdControlNFe)
        Me.lcBase.Controls.Add(Me.grdControlMenu)
        Me.lcBase.Controls.Add(Me.dtFinal)
        Me.lcBase.Controls.Add(Me.dtInicial)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 95)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1063, 441, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrupo
        Me.lcBase.Size = New System.Drawing.Size(1008, 607)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'btnProcura
        '
        Me.btnProcura.ImageOptions.Image = CType(resources.GetObject("btnProcura.ImageOptions.Image"), System.Drawing.Image)
        Me.btnProcura.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnProcura.Location = New System.Drawing.Point(320, 12)
        Me.btnProcura.Name = "btnProcura"
        Me.btnProcura.Size = New System.Drawing.Size(50, 36)
        Me.btnProcura.TabIndex = 8
        '
        'grdControlNFe
        '
        Me.grdControlNFe.Location = New System.Drawing.Point(196, 66)
        Me.grdControlNFe.MainView = Me.grdViewNFe
        Me.grdControlNFe.MenuManager = Me.RibbonControl1
        Me.grdControlNFe.Name = "grdControlNFe"
        Me.grdControlNFe.Size = New System.Drawing.Size(800, 529)
        Me.grdControlNFe.TabIndex = 7
        Me.grdControlNFe.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewNFe})
        '
        'grdViewNFe
        '
        Me.grdViewNFe.GridControl = Me.grdControlNFe
        Me.grdViewNFe.Name = "grdViewNFe"
        '
        'grdControlMenu
        '
        Me.grdControlMenu.Location = New System.Drawing.Point(12, 66)
        Me.grdControlMenu.MainView = Me.grdViewMenu
        Me.grdControlMenu.MenuManager = Me.RibbonControl1
        Me.grdControlMenu.Name = "grdControlMenu"
        Me.grdControlMenu.Size = New System.Drawing.Size(180, 529)
        Me.grdControlMenu.TabIndex = 6
        Me.grdControlMenu.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewMenu})
        '
        'grdViewMenu
        '
        Me.grdViewMenu.GridControl = Me.grdControlMenu
        Me.grdViewMenu.Name = "grdViewMenu"
        '
        'dtFinal
        '
        Me.dtFinal.EditValue = Nothing
        Me.dtFinal.Location = New System.Drawing.Point(166, 28)
        Me.dtFinal.MenuManager = Me.RibbonControl1
        Me.dtFinal.Name = "dtFinal"
        Me.dtFinal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFinal.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFinal.Size = New System.Drawing.Size(150, 20)
        Me.dtFinal.TabIndex = 5
        '
        'dtInicial
        '
        Me.dtInicial.EditValue = Nothing
        Me.dtInicial.EnterMoveNextControl = True
        Me.dtInicial.Location = New System.Drawing.Point(12, 28)
        Me.dtInicial.MenuManager = Me.RibbonControl1
        Me.dtInicial.Name = "dtInicial"
        Me.dtInicial.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicial.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicial.Size = New System.Drawing.Size(150, 20)
        Me.dtInicial.TabIndex = 4
        '
        'lcGrupo
        '
        Me.lcGrupo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrupo.GroupBordersVisible = False
        Me.lcGrupo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciDataInicial, Me.EmptySpaceItem1, Me.lciDataFinal, Me.lciMenu, Me.LayoutControlItem4, Me.LayoutControlItem5})
        Me.lcGrupo.Name = "Root"
        Me.lcGrupo.Size = New System.Drawing.Size(1008, 607)
        Me.lcGrupo.TextVisible = False
        '
        'lciDataInicial
        '
        Me.lciDataInicial.Control = Me.dtInicial
        Me.lciDataInicial.Location = New System.Drawing.Point(0, 0)
        Me.lciDataInicial.MaxSize = New System.Drawing.Size(154, 40)
        Me.lciDataInicial.MinSize = New System.Drawing.Size(154, 40)
        Me.lciDataInicial.Name = "lciDataInicial"
        Me.lciDataInicial.Size = New System.Drawing.Size(154, 40)
        Me.lciDataInicial.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataInicial.Text = "Data Inicial"
        Me.lciDataInicial.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataInicial.TextSize = New System.Drawing.Size(53, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 40)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(988, 14)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciDataFinal
        '
        Me.lciDataFinal.Control = Me.dtFinal
        Me.lciDataFinal.Location = New System.Drawing.Point(154, 0)
        Me.lciDataFinal.MaxSize = New System.Drawing.Size(154, 40)
        Me.lciDataFinal.MinSize = New System.Drawing.Size(154, 40)
        Me.lciDataFinal.Name = "lciDataFinal"
        Me.lciDataFinal.Size = New System.Drawing.Size(154, 40)
        Me.lciDataFinal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataFinal.Text = "Data Final"
        Me.lciDataFinal.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataFinal.TextSize = New System.Drawing.Size(53, 13)
        '
        'lciMenu
        '
        Me.lciMenu.Control = Me.grdControlMenu
        Me.lciMenu.Location = New System.Drawing.Point(0, 54)
        Me.lciMenu.MaxSize = New System.Drawing.Size(184, 0)
        Me.lciMenu.MinSize = New System.Drawing.Size(184, 24)
        Me.lciMenu.Name = "lciMenu"
        Me.lciMenu.Size = New System.Drawing.Size(184, 533)
        Me.lciMenu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMenu.TextSize = New System.Drawing.Size(0, 0)
        Me.lciMenu.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.grdControlNFe
        Me.LayoutControlItem4.Location = New System.Drawing.Point(184, 54)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(804, 533)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnProcura
        Me.LayoutControlItem5.Location = New System.Drawing.Point(308, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(54, 0)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(54, 26)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(680, 40)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'frm_nfe_manifestacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_nfe_manifestacao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manifestação de Notas Recebidas"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlNFe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewNFe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataInicial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataFinal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrupo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlNFe As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewNFe As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlMenu As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewMenu As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dtFinal As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtInicial As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lciDataInicial As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciDataFinal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciMenu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnProcura As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnCiencia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnConfirmacao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnDesconheco As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnNaoReconheco As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnDownloadXml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnFechar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
