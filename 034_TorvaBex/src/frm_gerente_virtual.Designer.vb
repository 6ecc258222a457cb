<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_gerente_virtual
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_gerente_virtual))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNova = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPesquisar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFechar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlNumeros = New DevExpress.XtraGrid.GridControl()
        Me.grdViewNumeros = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlGerente = New DevExpress.XtraGrid.GridControl()
        Me.grdViewGerente = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtFinal = New DevExpress.XtraEditors.DateEdit()
        Me.dtInicial = New DevExpress.XtraEditors.DateEdit()
        Me.txtCriterio = New DevExpress.XtraEditors.TextEdit()
        Me.cboOpcaoFiltro = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciOpcaoFiltro = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciCriterio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataInicial = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataFinal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlNumeros, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewNumeros, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlGerente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewGerente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCriterio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOpcaoFiltro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOpcaoFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCriterio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataInicial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataFinal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        '
        '
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNova, Me.btnPesquisar, Me.btnImprimir, Me.btnFechar})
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
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 121)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Below
        '
        'btnNova
        '
        Me.btnNova.Caption = "Nova" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pesquisa(F3)"
        Me.btnNova.Id = 1
        Me.btnNova.ImageOptions.Image = CType(resources.GetObject("btnNova.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNova.ImageOptions.LargeImage = CType(resources.GetObject("btnNova.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnNova.Name = "btnNova"
        '
        'btnPesquisar
        '
        Me.btnPesquisar.Caption = "Pesquisar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnPesquisar.Id = 2
        Me.btnPesquisar.ImageOptions.Image = CType(resources.GetObject("btnPesquisar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPesquisar.ImageOptions.LargeImage = CType(resources.GetObject("btnPesquisar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnPesquisar.Name = "btnPesquisar"
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir"
        Me.btnImprimir.Id = 3
        Me.btnImprimir.ImageOptions.Image = CType(resources.GetObject("btnImprimir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageOptions.LargeImage = CType(resources.GetObject("btnImprimir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnImprimir.Name = "btnImprimir"
        '
        'btnFechar
        '
        Me.btnFechar.Caption = "Fechar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnFechar.Id = 4
        Me.btnFechar.ImageOptions.Image = CType(resources.GetObject("btnFechar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFechar.ImageOptions.LargeImage = CType(resources.GetObject("btnFechar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFechar.Name = "btnFechar"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnNova)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnPesquisar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnImprimir)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnFechar)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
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
        Me.lcBase.Controls.Add(Me.grdControlNumeros)
        Me.lcBase.Controls.Add(Me.grdControlGerente)
        Me.lcBase.Controls.Add(Me.dtFinal)
        Me.lcBase.Controls.Add(Me.dtInicial)
        Me.lcBase.Controls.Add(Me.txtCriterio)
        Me.lcBase.Controls.Add(Me.cboOpcaoFiltro)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 121)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.LayoutControlGroup1
        Me.lcBase.Size = New System.Drawing.Size(1008, 583)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'grdControlNumeros
        '
        Me.grdControlNumeros.Location = New System.Drawing.Point(12, 58)
        Me.grdControlNumeros.MainView = Me.grdViewNumeros
        Me.grdControlNumeros.MenuManager = Me.RibbonControl1
        Me.grdControlNumeros.Name = "grdControlNumeros"
        Me.grdControlNumeros.Size = New System.Drawing.Size(984, 170)
        Me.grdControlNumeros.TabIndex = 9
        Me.grdControlNumeros.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewNumeros})
        '
        'grdViewNumeros
        '
        Me.grdViewNumeros.GridControl = Me.grdControlNumeros
        Me.grdViewNumeros.Name = "grdViewNumeros"
        '
        'grdControlGerente
        '
        Me.grdControlGerente.Location = New System.Drawing.Point(12, 232)
        Me.grdControlGerente.MainView = Me.grdViewGerente
        Me.grdControlGerente.MenuManager = Me.RibbonControl1
        Me.grdControlGerente.Name = "grdControlGerente"
        Me.grdControlGerente.Size = New System.Drawing.Size(984, 339)
        Me.grdControlGerente.TabIndex = 8
        Me.grdControlGerente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewGerente})
        '
        'grdViewGerente
        '
        Me.grdViewGerente.GridControl = Me.grdControlGerente
        Me.grdViewGerente.Name = "grdViewGerente"
        '
        'dtFinal
        '
        Me.dtFinal.EditValue = Nothing
        Me.dtFinal.Location = New System.Drawing.Point(876, 28)
        Me.dtFinal.MenuManager = Me.RibbonControl1
        Me.dtFinal.Name = "dtFinal"
        Me.dtFinal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFinal.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFinal.Size = New System.Drawing.Size(120, 20)
        Me.dtFinal.TabIndex = 7
        '
        'dtInicial
        '
        Me.dtInicial.EditValue = Nothing
        Me.dtInicial.EnterMoveNextControl = True
        Me.dtInicial.Location = New System.Drawing.Point(752, 28)
        Me.dtInicial.MenuManager = Me.RibbonControl1
        Me.dtInicial.Name = "dtInicial"
        Me.dtInicial.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicial.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicial.Size = New System.Drawing.Size(120, 20)
        Me.dtInicial.TabIndex = 6
        '
        'txtCriterio
        '
        Me.txtCriterio.Location = New System.Drawing.Point(166, 28)
        Me.txtCriterio.MenuManager = Me.RibbonControl1
        Me.txtCriterio.Name = "txtCriterio"
        Me.txtCriterio.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCriterio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCriterio.Size = New System.Drawing.Size(582, 20)
        Me.txtCriterio.TabIndex = 5
        '
        'cboOpcaoFiltro
        '
        Me.cboOpcaoFiltro.EnterMoveNextControl = True
        Me.cboOpcaoFiltro.Location = New System.Drawing.Point(12, 28)
        Me.cboOpcaoFiltro.MenuManager = Me.RibbonControl1
        Me.cboOpcaoFiltro.Name = "cboOpcaoFiltro"
        Me.cboOpcaoFiltro.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboOpcaoFiltro.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboOpcaoFiltro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOpcaoFiltro.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboOpcaoFiltro.Size = New System.Drawing.Size(150, 20)
        Me.cboOpcaoFiltro.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciOpcaoFiltro, Me.EmptySpaceItem1, Me.lciCriterio, Me.lciDataInicial, Me.lciDataFinal, Me.LayoutControlItem5, Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1008, 583)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciOpcaoFiltro
        '
        Me.lciOpcaoFiltro.Control = Me.cboOpcaoFiltro
        Me.lciOpcaoFiltro.Location = New System.Drawing.Point(0, 0)
        Me.lciOpcaoFiltro.MaxSize = New System.Drawing.Size(154, 40)
        Me.lciOpcaoFiltro.MinSize = New System.Drawing.Size(154, 40)
        Me.lciOpcaoFiltro.Name = "lciOpcaoFiltro"
        Me.lciOpcaoFiltro.Size = New System.Drawing.Size(154, 41)
        Me.lciOpcaoFiltro.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOpcaoFiltro.Text = "Opção de Filtro"
        Me.lciOpcaoFiltro.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciOpcaoFiltro.TextSize = New System.Drawing.Size(95, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 41)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 5)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 5)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(988, 5)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciCriterio
        '
        Me.lciCriterio.Control = Me.txtCriterio
        Me.lciCriterio.Location = New System.Drawing.Point(154, 0)
        Me.lciCriterio.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciCriterio.MinSize = New System.Drawing.Size(154, 24)
        Me.lciCriterio.Name = "lciCriterio"
        Me.lciCriterio.Size = New System.Drawing.Size(586, 41)
        Me.lciCriterio.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCriterio.Text = "Critério de Pesquisa"
        Me.lciCriterio.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCriterio.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciDataInicial
        '
        Me.lciDataInicial.Control = Me.dtInicial
        Me.lciDataInicial.Location = New System.Drawing.Point(740, 0)
        Me.lciDataInicial.MaxSize = New System.Drawing.Size(124, 40)
        Me.lciDataInicial.MinSize = New System.Drawing.Size(124, 40)
        Me.lciDataInicial.Name = "lciDataInicial"
        Me.lciDataInicial.Size = New System.Drawing.Size(124, 41)
        Me.lciDataInicial.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataInicial.Text = "Data Inicial"
        Me.lciDataInicial.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataInicial.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciDataFinal
        '
        Me.lciDataFinal.Control = Me.dtFinal
        Me.lciDataFinal.Location = New System.Drawing.Point(864, 0)
        Me.lciDataFinal.MaxSize = New System.Drawing.Size(124, 41)
        Me.lciDataFinal.MinSize = New System.Drawing.Size(124, 41)
        Me.lciDataFinal.Name = "lciDataFinal"
        Me.lciDataFinal.Size = New System.Drawing.Size(124, 41)
        Me.lciDataFinal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataFinal.Text = "Data Final"
        Me.lciDataFinal.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataFinal.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.grdControlGerente
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 220)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(988, 343)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlNumeros
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 46)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(988, 174)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'frm_gerente_virtual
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
        Me.Name = "frm_gerente_virtual"
        Me.ShowInTaskbar = False
        Me.Text = "Gerente Virtual"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlNumeros, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewNumeros, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlGerente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewGerente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCriterio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOpcaoFiltro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOpcaoFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCriterio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataInicial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataFinal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents dtFinal As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtInicial As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtCriterio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboOpcaoFiltro As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciOpcaoFiltro As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciCriterio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDataInicial As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDataFinal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlGerente As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewGerente As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnNova As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPesquisar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grdControlNumeros As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewNumeros As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnFechar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
