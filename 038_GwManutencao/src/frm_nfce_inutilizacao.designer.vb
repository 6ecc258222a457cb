<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_nfce_inutilizacao
    Inherits System.Windows.Forms.Form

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
    'Pode ser modificado usando Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_nfce_inutilizacao))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnInutilizarFaixa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFechar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlNotas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewNota = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lcgGrid = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.lcTexto = New DevExpress.XtraEditors.LabelControl()
        Me.cboFiltro = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dtInicial = New DevExpress.XtraEditors.DateEdit()
        Me.dtFinal = New DevExpress.XtraEditors.DateEdit()
        Me.txtFaixaInicial = New DevExpress.XtraEditors.TextEdit()
        Me.txtFaixaFinal = New DevExpress.XtraEditors.TextEdit()
        Me.btnSeach = New DevExpress.XtraEditors.SimpleButton()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciFiltro = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataInicial = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataFinal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFaixaInicial = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFaixaFinal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTexto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSearch = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtIdloja = New DevExpress.XtraEditors.TextEdit()
        Me.lciIdloja = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtSerie = New DevExpress.XtraEditors.TextEdit()
        Me.lciSerie = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.grdControlNotas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewNota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.cboFiltro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFaixaInicial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFaixaFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataInicial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataFinal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFaixaInicial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFaixaFinal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTexto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdloja.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciIdloja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSerie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnInutilizarFaixa, Me.btnFechar})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 4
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
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btnNovo.Id = 1
        Me.btnNovo.ImageOptions.Image = CType(resources.GetObject("btnNovo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNovo.ImageOptions.LargeImage = CType(resources.GetObject("btnNovo.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'btnInutilizarFaixa
        '
        Me.btnInutilizarFaixa.Caption = "Inútilizar Faixa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnInutilizarFaixa.Id = 2
        Me.btnInutilizarFaixa.ImageOptions.Image = CType(resources.GetObject("btnInutilizarFaixa.ImageOptions.Image"), System.Drawing.Image)
        Me.btnInutilizarFaixa.ImageOptions.LargeImage = CType(resources.GetObject("btnInutilizarFaixa.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnInutilizarFaixa.Name = "btnInutilizarFaixa"
        '
        'btnFechar
        '
        Me.btnFechar.Caption = "Fechar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(ESC)"
        Me.btnFechar.Id = 3
        Me.btnFechar.ImageOptions.Image = CType(resources.GetObject("btnFechar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFechar.ImageOptions.LargeImage = CType(resources.GetObject("btnFechar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFechar.Name = "btnFechar"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnNovo)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnInutilizarFaixa)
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
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.LayoutControl3)
        Me.LayoutControl1.Controls.Add(Me.LayoutControl2)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 95)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1055, 437, 650, 400)
        Me.LayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1008, 634)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'LayoutControl3
        '
        Me.LayoutControl3.Controls.Add(Me.grdControlNotas)
        Me.LayoutControl3.Location = New System.Drawing.Point(4, 60)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl3.Root = Me.lcgGrid
        Me.LayoutControl3.Size = New System.Drawing.Size(1071, 553)
        Me.LayoutControl3.TabIndex = 5
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'grdControlNotas
        '
        Me.grdControlNotas.Location = New System.Drawing.Point(4, 4)
        Me.grdControlNotas.MainView = Me.grdViewNota
        Me.grdControlNotas.MenuManager = Me.RibbonControl1
        Me.grdControlNotas.Name = "grdControlNotas"
        Me.grdControlNotas.Size = New System.Drawing.Size(1063, 545)
        Me.grdControlNotas.TabIndex = 4
        Me.grdControlNotas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewNota})
        '
        'grdViewNota
        '
        Me.grdViewNota.GridControl = Me.grdControlNotas
        Me.grdViewNota.Name = "grdViewNota"
        '
        'lcgGrid
        '
        Me.lcgGrid.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgGrid.GroupBordersVisible = False
        Me.lcgGrid.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.lcgGrid.Name = "lcgGrid"
        Me.lcgGrid.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lcgGrid.Size = New System.Drawing.Size(1071, 553)
        Me.lcgGrid.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.grdControlNotas
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(1067, 549)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.lcTexto)
        Me.LayoutControl2.Controls.Add(Me.cboFiltro)
        Me.LayoutControl2.Controls.Add(Me.dtInicial)
        Me.LayoutControl2.Controls.Add(Me.dtFinal)
        Me.LayoutControl2.Controls.Add(Me.txtFaixaInicial)
        Me.LayoutControl2.Controls.Add(Me.txtFaixaFinal)
        Me.LayoutControl2.Controls.Add(Me.btnSeach)
        Me.LayoutControl2.Controls.Add(Me.txtIdloja)
        Me.LayoutControl2.Controls.Add(Me.txtSerie)
        Me.LayoutControl2.Location = New System.Drawing.Point(4, 4)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl2.Root = Me.Root
        Me.LayoutControl2.Size = New System.Drawing.Size(1071, 52)
        Me.LayoutControl2.TabIndex = 4
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'lcTexto
        '
        Me.lcTexto.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcTexto.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lcTexto.Appearance.Options.UseFont = True
        Me.lcTexto.Appearance.Options.UseForeColor = True
        Me.lcTexto.Location = New System.Drawing.Point(527, 10)
        Me.lcTexto.Name = "lcTexto"
        Me.lcTexto.Size = New System.Drawing.Size(460, 32)
        Me.lcTexto.StyleController = Me.LayoutControl2
        Me.lcTexto.TabIndex = 9
        Me.lcTexto.Text = "Sistema irá selecionar a numeração de cupom entre a primeira e última" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "nota emitida que " &
    " não foi utilizada."
        '
        'cboFiltro
        '
        Me.cboFiltro.Location = New System.Drawing.Point(-201, 23)
        Me.cboFiltro.MenuManager = Me.RibbonControl1
        Me.cboFiltro.Name = "cboFiltro"
        Me.cboFiltro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboFiltro.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboFiltro.Size = New System.Drawing.Size(140, 20)
        Me.cboFiltro.StyleController = Me.LayoutControl2
        Me.cboFiltro.TabIndex = 4
        '
        'dtInicial
        '
        Me.dtInicial.EditValue = Nothing
        Me.dtInicial.Location = New System.Drawing.Point(97, 23)
        Me.dtInicial.MenuManager = Me.RibbonControl1
        Me.dtInicial.Name = "dtInicial"
        Me.dtInicial.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicial.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicial.Size = New System.Drawing.Size(135, 20)
        Me.dtInicial.StyleController = Me.LayoutControl2
        Me.dtInicial.TabIndex = 5
        '
        'dtFinal
        '
        Me.dtFinal.EditValue = Nothing
        Me.dtFinal.Location = New System.Drawing.Point(242, 23)
        Me.dtFinal.MenuManager = Me.RibbonControl1
        Me.dtFinal.Name = "dtFinal"
        Me.dtFinal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFinal.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFinal.Size = New System.Drawing.Size(135, 20)
        Me.dtFinal.StyleController = Me.LayoutControl2
        Me.dtFinal.TabIndex = 6
        '
        'txtFaixaInicial
        '
        Me.txtFaixaInicial.Location = New System.Drawing.Point(387, 23)
        Me.txtFaixaInicial.MenuManager = Me.RibbonControl1
        Me.txtFaixaInicial.Name = "txtFaixaInicial"
        Me.txtFaixaInicial.Size = New System.Drawing.Size(60, 20)
        Me.txtFaixaInicial.StyleController = Me.LayoutControl2
        Me.txtFaixaInicial.TabIndex = 7
        '
        'txtFaixaFinal
        '
        Me.txtFaixaFinal.Location = New System.Drawing.Point(457, 23)
        Me.txtFaixaFinal.MenuManager = Me.RibbonControl1
        Me.txtFaixaFinal.Name = "txtFaixaFinal"
        Me.txtFaixaFinal.Size = New System.Drawing.Size(60, 20)
        Me.txtFaixaFinal.StyleController = Me.LayoutControl2
        Me.txtFaixaFinal.TabIndex = 8
        '
        'btnSeach
        '
        Me.btnSeach.ImageOptions.ImageUri.Uri = "Zoom;Office2013"
        Me.btnSeach.Location = New System.Drawing.Point(997, 7)
        Me.btnSeach.Name = "btnSeach"
        Me.btnSeach.Size = New System.Drawing.Size(40, 38)
        Me.btnSeach.StyleController = Me.LayoutControl2
        Me.btnSeach.TabIndex = 10
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciFiltro, Me.lciDataInicial, Me.lciDataFinal, Me.lciFaixaInicial, Me.lciFaixaFinal, Me.lciTexto, Me.lciSearch, Me.EmptySpaceItem1, Me.lciIdloja, Me.lciSerie})
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.Root.Size = New System.Drawing.Size(1262, 52)
        Me.Root.TextVisible = False
        '
        'lciFiltro
        '
        Me.lciFiltro.Control = Me.cboFiltro
        Me.lciFiltro.Location = New System.Drawing.Point(0, 0)
        Me.lciFiltro.MaxSize = New System.Drawing.Size(0, 46)
        Me.lciFiltro.MinSize = New System.Drawing.Size(150, 46)
        Me.lciFiltro.Name = "lciFiltro"
        Me.lciFiltro.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.lciFiltro.Size = New System.Drawing.Size(150, 48)
        Me.lciFiltro.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFiltro.Text = "Filtro"
        Me.lciFiltro.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFiltro.TextSize = New System.Drawing.Size(64, 13)
        '
        'lciDataInicial
        '
        Me.lciDataInicial.Control = Me.dtInicial
        Me.lciDataInicial.Location = New System.Drawing.Point(298, 0)
        Me.lciDataInicial.MaxSize = New System.Drawing.Size(150, 46)
        Me.lciDataInicial.MinSize = New System.Drawing.Size(145, 46)
        Me.lciDataInicial.Name = "lciDataInicial"
        Me.lciDataInicial.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.lciDataInicial.Size = New System.Drawing.Size(145, 48)
        Me.lciDataInicial.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataInicial.Text = "Data Inicial"
        Me.lciDataInicial.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataInicial.TextSize = New System.Drawing.Size(64, 13)
        Me.lciDataInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciDataFinal
        '
        Me.lciDataFinal.Control = Me.dtFinal
        Me.lciDataFinal.Location = New System.Drawing.Point(443, 0)
        Me.lciDataFinal.MaxSize = New System.Drawing.Size(150, 46)
        Me.lciDataFinal.MinSize = New System.Drawing.Size(145, 46)
        Me.lciDataFinal.Name = "lciDataFinal"
        Me.lciDataFinal.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.lciDataFinal.Size = New System.Drawing.Size(145, 48)
        Me.lciDataFinal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataFinal.Text = "Data Final"
        Me.lciDataFinal.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataFinal.TextSize = New System.Drawing.Size(64, 13)
        Me.lciDataFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciFaixaInicial
        '
        Me.lciFaixaInicial.Control = Me.txtFaixaInicial
        Me.lciFaixaInicial.Location = New System.Drawing.Point(588, 0)
        Me.lciFaixaInicial.MaxSize = New System.Drawing.Size(70, 46)
        Me.lciFaixaInicial.MinSize = New System.Drawing.Size(70, 46)
        Me.lciFaixaInicial.Name = "lciFaixaInicial"
        Me.lciFaixaInicial.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.lciFaixaInicial.Size = New System.Drawing.Size(70, 48)
        Me.lciFaixaInicial.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFaixaInicial.Text = "Inicío"
        Me.lciFaixaInicial.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFaixaInicial.TextSize = New System.Drawing.Size(64, 13)
        Me.lciFaixaInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciFaixaFinal
        '
        Me.lciFaixaFinal.Control = Me.txtFaixaFinal
        Me.lciFaixaFinal.Location = New System.Drawing.Point(658, 0)
        Me.lciFaixaFinal.MaxSize = New System.Drawing.Size(70, 46)
        Me.lciFaixaFinal.MinSize = New System.Drawing.Size(70, 46)
        Me.lciFaixaFinal.Name = "lciFaixaFinal"
        Me.lciFaixaFinal.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.lciFaixaFinal.Size = New System.Drawing.Size(70, 48)
        Me.lciFaixaFinal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFaixaFinal.Text = "Final"
        Me.lciFaixaFinal.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFaixaFinal.TextSize = New System.Drawing.Size(64, 13)
        Me.lciFaixaFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciTexto
        '
        Me.lciTexto.Control = Me.lcTexto
        Me.lciTexto.Location = New System.Drawing.Point(728, 0)
        Me.lciTexto.Name = "lciTexto"
        Me.lciTexto.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 8, 5)
        Me.lciTexto.Size = New System.Drawing.Size(470, 48)
        Me.lciTexto.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTexto.TextVisible = False
        Me.lciTexto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciSearch
        '
        Me.lciSearch.Control = Me.btnSeach
        Me.lciSearch.Location = New System.Drawing.Point(1198, 0)
        Me.lciSearch.MaxSize = New System.Drawing.Size(50, 50)
        Me.lciSearch.MinSize = New System.Drawing.Size(50, 48)
        Me.lciSearch.Name = "lciSearch"
        Me.lciSearch.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.lciSearch.Size = New System.Drawing.Size(50, 48)
        Me.lciSearch.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSearch.TextSize = New System.Drawing.Size(0, 0)
        Me.lciSearch.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(1248, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1079, 617)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.LayoutControl2
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1075, 56)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.LayoutControl3
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 56)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(1075, 557)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'txtIdloja
        '
        Me.txtIdloja.Location = New System.Drawing.Point(-51, 23)
        Me.txtIdloja.MenuManager = Me.RibbonControl1
        Me.txtIdloja.Name = "txtIdloja"
        Me.txtIdloja.Size = New System.Drawing.Size(60, 20)
        Me.txtIdloja.StyleController = Me.LayoutControl2
        Me.txtIdloja.TabIndex = 11
        '
        'lciIdloja
        '
        Me.lciIdloja.Control = Me.txtIdloja
        Me.lciIdloja.Location = New System.Drawing.Point(150, 0)
        Me.lciIdloja.MaxSize = New System.Drawing.Size(70, 46)
        Me.lciIdloja.MinSize = New System.Drawing.Size(70, 46)
        Me.lciIdloja.Name = "lciIdloja"
        Me.lciIdloja.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.lciIdloja.Size = New System.Drawing.Size(70, 48)
        Me.lciIdloja.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciIdloja.Text = "Idloja"
        Me.lciIdloja.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciIdloja.TextSize = New System.Drawing.Size(64, 13)
        Me.lciIdloja.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'txtSerie
        '
        Me.txtSerie.Location = New System.Drawing.Point(19, 23)
        Me.txtSerie.MenuManager = Me.RibbonControl1
        Me.txtSerie.Name = "txtSerie"
        Me.txtSerie.Size = New System.Drawing.Size(68, 20)
        Me.txtSerie.StyleController = Me.LayoutControl2
        Me.txtSerie.TabIndex = 12
        '
        'lciSerie
        '
        Me.lciSerie.Control = Me.txtSerie
        Me.lciSerie.Location = New System.Drawing.Point(220, 0)
        Me.lciSerie.MaxSize = New System.Drawing.Size(78, 46)
        Me.lciSerie.MinSize = New System.Drawing.Size(78, 46)
        Me.lciSerie.Name = "lciSerie"
        Me.lciSerie.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.lciSerie.Size = New System.Drawing.Size(78, 48)
        Me.lciSerie.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSerie.Text = "Número Série"
        Me.lciSerie.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSerie.TextSize = New System.Drawing.Size(64, 13)
        Me.lciSerie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'frm_nfce_inutilizacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.ControlBox = False
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_nfce_inutilizacao"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inutilização NFC-e"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.grdControlNotas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewNota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.cboFiltro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFaixaInicial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFaixaFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataInicial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataFinal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFaixaInicial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFaixaFinal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTexto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdloja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciIdloja, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSerie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnInutilizarFaixa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFechar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControl3 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgGrid As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcTexto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboFiltro As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents dtInicial As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtFinal As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtFaixaInicial As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFaixaFinal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnSeach As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFiltro As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDataInicial As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDataFinal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFaixaInicial As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFaixaFinal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTexto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSearch As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlNotas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewNota As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtIdloja As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciIdloja As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtSerie As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciSerie As DevExpress.XtraLayout.LayoutControlItem
End Class
