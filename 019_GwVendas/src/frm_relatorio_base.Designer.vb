Partial Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_relatorio_base))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.tcMenu = New DevExpress.XtraEditors.TileControl()
        Me.nbcFiltro = New DevExpress.XtraNavBar.NavBarControl()
        Me.nbgFiltro = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupControlContainer1 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.lcBaseFiltro = New DevExpress.XtraLayout.LayoutControl()
        Me.cboStatus = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboModeloImpressao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkEmpresas = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.txtCriterioPesquisa = New DevExpress.XtraEditors.TextEdit()
        Me.chkNaoImprimirGrafico = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSomenteVendaComClienteVinculado = New DevExpress.XtraEditors.CheckEdit()
        Me.cboSelecaoRelatorio = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkHabilitaHora = New DevExpress.XtraEditors.CheckEdit()
        Me.tseHoraFinal = New DevExpress.XtraEditors.TimeSpanEdit()
        Me.dtpDataFinal = New DevExpress.XtraEditors.DateEdit()
        Me.tseHoraInicial = New DevExpress.XtraEditors.TimeSpanEdit()
        Me.dtpDataInicial = New DevExpress.XtraEditors.DateEdit()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciDataInicial = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciHoraInicial = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataFinal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciHoraFinal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciHabilitaHora = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSelecaoRelatorio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSomenteVendaComClienteVinculado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNaoImprimirGrafico = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtCriterioPesquisa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEmpresas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciModeloImpressao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciStatus = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRelatorio = New DevExpress.XtraLayout.LayoutControl()
        Me.chcGrafico = New DevExpress.XtraCharts.ChartControl()
        Me.grdControlRelatorio = New DevExpress.XtraGrid.GridControl()
        Me.grdViewRelatorio = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lcgRelatorio = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGrid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrafico = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.nbcFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nbcFiltro.SuspendLayout()
        Me.NavBarGroupControlContainer1.SuspendLayout()
        CType(Me.lcBaseFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseFiltro.SuspendLayout()
        CType(Me.cboStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboModeloImpressao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEmpresas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCriterioPesquisa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNaoImprimirGrafico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSomenteVendaComClienteVinculado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSelecaoRelatorio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHabilitaHora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tseHoraFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tseHoraInicial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataInicial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataInicial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciHoraInicial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataFinal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciHoraFinal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciHabilitaHora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSelecaoRelatorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSomenteVendaComClienteVinculado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNaoImprimirGrafico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCriterioPesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEmpresas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciModeloImpressao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRelatorio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRelatorio.SuspendLayout()
        CType(Me.chcGrafico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlRelatorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewRelatorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgRelatorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrafico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tcMenu
        '
        Me.tcMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.tcMenu.Location = New System.Drawing.Point(0, 0)
        Me.tcMenu.Name = "tcMenu"
        Me.tcMenu.Size = New System.Drawing.Size(1024, 107)
        Me.tcMenu.TabIndex = 0
        Me.tcMenu.Text = "TileControl1"
        '
        'nbcFiltro
        '
        Me.nbcFiltro.ActiveGroup = Me.nbgFiltro
        Me.nbcFiltro.Appearance.Background.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.nbcFiltro.Appearance.Background.Options.UseBackColor = True
        Me.nbcFiltro.Appearance.GroupBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.nbcFiltro.Appearance.GroupBackground.Options.UseBackColor = True
        Me.nbcFiltro.Appearance.Item.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.nbcFiltro.Appearance.Item.Options.UseBackColor = True
        Me.nbcFiltro.Appearance.NavPaneContentButtonHotTracked.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.nbcFiltro.Appearance.NavPaneContentButtonHotTracked.Options.UseBackColor = True
        Me.nbcFiltro.Controls.Add(Me.NavBarGroupControlContainer1)
        Me.nbcFiltro.Dock = System.Windows.Forms.DockStyle.Left
        Me.nbcFiltro.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.nbgFiltro})
        Me.nbcFiltro.Location = New System.Drawing.Point(0, 107)
        Me.nbcFiltro.Name = "nbcFiltro"
        Me.nbcFiltro.OptionsNavPane.ExpandedWidth = 354
        Me.nbcFiltro.OptionsNavPane.ShowGroupImageInHeader = True
        Me.nbcFiltro.OptionsNavPane.ShowOverflowPanel = False
        Me.nbcFiltro.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.NavigationPane
        Me.nbcFiltro.Size = New System.Drawing.Size(354, 593)
        Me.nbcFiltro.TabIndex = 1
        Me.nbcFiltro.Text = "NavBarControl1"
        '
        'nbgFiltro
        '
        Me.nbgFiltro.Caption = "Filtro"
        Me.nbgFiltro.ControlContainer = Me.NavBarGroupControlContainer1
        Me.nbgFiltro.Expanded = True
        Me.nbgFiltro.GroupClientHeight = 537
        Me.nbgFiltro.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.nbgFiltro.ImageOptions.LargeImage = CType(resources.GetObject("nbgFiltro.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.nbgFiltro.Name = "nbgFiltro"
        '
        'NavBarGroupControlContainer1
        '
        Me.NavBarGroupControlContainer1.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.NavBarGroupControlContainer1.Appearance.Options.UseBackColor = True
        Me.NavBarGroupControlContainer1.Controls.Add(Me.lcBaseFiltro)
        Me.NavBarGroupControlContainer1.Name = "NavBarGroupControlContainer1"
        Me.NavBarGroupControlContainer1.Size = New System.Drawing.Size(354, 553)
        Me.NavBarGroupControlContainer1.TabIndex = 0
        '
        'lcBaseFiltro
        '
        Me.lcBaseFiltro.AllowCustomization = False
        Me.lcBaseFiltro.Controls.Add(Me.cboStatus)
        Me.lcBaseFiltro.Controls.Add(Me.cboModeloImpressao)
        Me.lcBaseFiltro.Controls.Add(Me.chkEmpresas)
        Me.lcBaseFiltro.Controls.Add(Me.txtCriterioPesquisa)
        Me.lcBaseFiltro.Controls.Add(Me.chkNaoImprimirGrafico)
        Me.lcBaseFiltro.Controls.Add(Me.chkSomenteVendaComClienteVinculado)
        Me.lcBaseFiltro.Controls.Add(Me.cboSelecaoRelatorio)
        Me.lcBaseFiltro.Controls.Add(Me.chkHabilitaHora)
        Me.lcBaseFiltro.Controls.Add(Me.tseHoraFinal)
        Me.lcBaseFiltro.Controls.Add(Me.dtpDataFinal)
        Me.lcBaseFiltro.Controls.Add(Me.tseHoraInicial)
        Me.lcBaseFiltro.Controls.Add(Me.dtpDataInicial)
        Me.lcBaseFiltro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseFiltro.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseFiltro.Name = "lcBaseFiltro"
        Me.lcBaseFiltro.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(401, 414, 650, 400))
        Me.lcBaseFiltro.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseFiltro.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseFiltro.Root = Me.LayoutControlGroup2
        Me.lcBaseFiltro.Size = New System.Drawing.Size(354, 553)
        Me.lcBaseFiltro.TabIndex = 0
        Me.lcBaseFiltro.Text = "LayoutControl1"
        '
        'cboStatus
        '
        Me.cboStatus.Location = New System.Drawing.Point(12, 177)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboStatus.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboStatus.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboStatus.Size = New System.Drawing.Size(330, 20)
        Me.cboStatus.TabIndex = 14
        '
        'cboModeloImpressao
        '
        Me.cboModeloImpressao.Location = New System.Drawing.Point(12, 137)
        Me.cboModeloImpressao.Name = "cboModeloImpressao"
        Me.cboModeloImpressao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboModeloImpressao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboModeloImpressao.Size = New System.Drawing.Size(330, 20)
        Me.cboModeloImpressao.TabIndex = 13
        '
        'chkEmpresas
        '
        Me.chkEmpresas.Location = New System.Drawing.Point(12, 305)
        Me.chkEmpresas.Name = "chkEmpresas"
        Me.chkEmpresas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.chkEmpresas.Size = New System.Drawing.Size(330, 20)
        Me.chkEmpresas.TabIndex = 12
        '
        'txtCriterioPesquisa
        '
        Me.txtCriterioPesquisa.Location = New System.Drawing.Point(12, 265)
        Me.txtCriterioPesquisa.Name = "txtCriterioPesquisa"
        Me.txtCriterioPesquisa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCriterioPesquisa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCriterioPesquisa.Size = New System.Drawing.Size(330, 20)
        Me.txtCriterioPesquisa.TabIndex = 11
        '
        'chkNaoImprimirGrafico
        '
        Me.chkNaoImprimirGrafico.Location = New System.Drawing.Point(12, 225)
        Me.chkNaoImprimirGrafico.Name = "chkNaoImprimirGrafico"
        Me.chkNaoImprimirGrafico.Properties.Caption = "Não Imprimir Gráfico 80Col"
        Me.chkNaoImprimirGrafico.Size = New System.Drawing.Size(330, 19)
        Me.chkNaoImprimirGrafico.TabIndex = 8
        '
        'chkSomenteVendaComClienteVinculado
        '
        Me.chkSomenteVendaComClienteVinculado.Location = New System.Drawing.Point(12, 201)
        Me.chkSomenteVendaComClienteVinculado.Name = "chkSomenteVendaComClienteVinculado"
        Me.chkSomenteVendaComClienteVinculado.Properties.Caption = "Somente Venda Com Cliente Vinculado"
        Me.chkSomenteVendaComClienteVinculado.Size = New System.Drawing.Size(330, 19)
        Me.chkSomenteVendaComClienteVinculado.TabIndex = 7
        '
        'cboSelecaoRelatorio
        '
        Me.cboSelecaoRelatorio.EnterMoveNextControl = True
        Me.cboSelecaoRelatorio.Location = New System.Drawing.Point(12, 97)
        Me.cboSelecaoRelatorio.Name = "cboSelecaoRelatorio"
        Me.cboSelecaoRelatorio.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboSelecaoRelatorio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboSelecaoRelatorio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSelecaoRelatorio.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboSelecaoRelatorio.Size = New System.Drawing.Size(330, 20)
        Me.cboSelecaoRelatorio.TabIndex = 6
        '
        'chkHabilitaHora
        '
        Me.chkHabilitaHora.EnterMoveNextControl = True
        Me.chkHabilitaHora.Location = New System.Drawing.Point(12, 12)
        Me.chkHabilitaHora.Name = "chkHabilitaHora"
        Me.chkHabilitaHora.Properties.Caption = "Pela data e hora de lançamento"
        Me.chkHabilitaHora.Size = New System.Drawing.Size(330, 19)
        Me.chkHabilitaHora.TabIndex = 1
        '
        'tseHoraFinal
        '
        Me.tseHoraFinal.EditValue = System.TimeSpan.Parse("00:00:00")
        Me.tseHoraFinal.EnterMoveNextControl = True
        Me.tseHoraFinal.Location = New System.Drawing.Point(264, 52)
        Me.tseHoraFinal.Name = "tseHoraFinal"
        Me.tseHoraFinal.Properties.AllowEditDays = False
        Me.tseHoraFinal.Properties.AllowEditSeconds = False
        Me.tseHoraFinal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tseHoraFinal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.tseHoraFinal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tseHoraFinal.Properties.Mask.EditMask = "t"
        Me.tseHoraFinal.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tseHoraFinal.Size = New System.Drawing.Size(55, 20)
        Me.tseHoraFinal.TabIndex = 5
        '
        'dtpDataFinal
        '
        Me.dtpDataFinal.EditValue = New Date(2018, 9, 26, 13, 16, 50, 774)
        Me.dtpDataFinal.EnterMoveNextControl = True
        Me.dtpDataFinal.Location = New System.Drawing.Point(175, 52)
        Me.dtpDataFinal.Name = "dtpDataFinal"
        Me.dtpDataFinal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpDataFinal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpDataFinal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataFinal.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataFinal.Size = New System.Drawing.Size(80, 20)
        Me.dtpDataFinal.TabIndex = 4
        '
        'tseHoraInicial
        '
        Me.tseHoraInicial.EditValue = System.TimeSpan.Parse("00:00:00")
        Me.tseHoraInicial.EnterMoveNextControl = True
        Me.tseHoraInicial.Location = New System.Drawing.Point(106, 52)
        Me.tseHoraInicial.Name = "tseHoraInicial"
        Me.tseHoraInicial.Properties.AllowEditDays = False
        Me.tseHoraInicial.Properties.AllowEditSeconds = False
        Me.tseHoraInicial.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tseHoraInicial.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.tseHoraInicial.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tseHoraInicial.Properties.Mask.EditMask = "t"
        Me.tseHoraInicial.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tseHoraInicial.Size = New System.Drawing.Size(60, 20)
        Me.tseHoraInicial.TabIndex = 3
        '
        'dtpDataInicial
        '
        Me.dtpDataInicial.EditValue = New Date(2018, 9, 26, 13, 10, 47, 322)
        Me.dtpDataInicial.EnterMoveNextControl = True
        Me.dtpDataInicial.Location = New System.Drawing.Point(12, 52)
        Me.dtpDataInicial.Name = "dtpDataInicial"
        Me.dtpDataInicial.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpDataInicial.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpDataInicial.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataInicial.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataInicial.Size = New System.Drawing.Size(85, 20)
        Me.dtpDataInicial.TabIndex = 2
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciDataInicial, Me.EmptySpaceItem1, Me.lciHoraInicial, Me.lciDataFinal, Me.lciHoraFinal, Me.lciHabilitaHora, Me.lciSelecaoRelatorio, Me.lciSomenteVendaComClienteVinculado, Me.lciNaoImprimirGrafico, Me.lciTxtCriterioPesquisa, Me.lciEmpresas, Me.lciModeloImpressao, Me.lciStatus})
        Me.LayoutControlGroup2.Name = "Root"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(354, 553)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'lciDataInicial
        '
        Me.lciDataInicial.Control = Me.dtpDataInicial
        Me.lciDataInicial.Location = New System.Drawing.Point(0, 24)
        Me.lciDataInicial.MaxSize = New System.Drawing.Size(89, 40)
        Me.lciDataInicial.MinSize = New System.Drawing.Size(89, 40)
        Me.lciDataInicial.Name = "lciDataInicial"
        Me.lciDataInicial.Size = New System.Drawing.Size(89, 40)
        Me.lciDataInicial.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataInicial.Text = "Data Inicial"
        Me.lciDataInicial.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataInicial.TextSize = New System.Drawing.Size(102, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 317)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(334, 216)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciHoraInicial
        '
        Me.lciHoraInicial.Control = Me.tseHoraInicial
        Me.lciHoraInicial.Location = New System.Drawing.Point(89, 24)
        Me.lciHoraInicial.MaxSize = New System.Drawing.Size(69, 40)
        Me.lciHoraInicial.MinSize = New System.Drawing.Size(69, 40)
        Me.lciHoraInicial.Name = "lciHoraInicial"
        Me.lciHoraInicial.Size = New System.Drawing.Size(69, 40)
        Me.lciHoraInicial.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciHoraInicial.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 0, 0, 0)
        Me.lciHoraInicial.Text = "Hora Inicial"
        Me.lciHoraInicial.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciHoraInicial.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciDataFinal
        '
        Me.lciDataFinal.Control = Me.dtpDataFinal
        Me.lciDataFinal.Location = New System.Drawing.Point(158, 24)
        Me.lciDataFinal.MaxSize = New System.Drawing.Size(89, 40)
        Me.lciDataFinal.MinSize = New System.Drawing.Size(89, 40)
        Me.lciDataFinal.Name = "lciDataFinal"
        Me.lciDataFinal.Size = New System.Drawing.Size(89, 40)
        Me.lciDataFinal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataFinal.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 0, 0, 0)
        Me.lciDataFinal.Text = "Data Final"
        Me.lciDataFinal.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataFinal.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciHoraFinal
        '
        Me.lciHoraFinal.Control = Me.tseHoraFinal
        Me.lciHoraFinal.Location = New System.Drawing.Point(247, 24)
        Me.lciHoraFinal.MaxSize = New System.Drawing.Size(64, 0)
        Me.lciHoraFinal.MinSize = New System.Drawing.Size(1, 40)
        Me.lciHoraFinal.Name = "lciHoraFinal"
        Me.lciHoraFinal.Size = New System.Drawing.Size(87, 40)
        Me.lciHoraFinal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciHoraFinal.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 0, 0, 0)
        Me.lciHoraFinal.Text = "Hora Final"
        Me.lciHoraFinal.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciHoraFinal.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciHabilitaHora
        '
        Me.lciHabilitaHora.Control = Me.chkHabilitaHora
        Me.lciHabilitaHora.Location = New System.Drawing.Point(0, 0)
        Me.lciHabilitaHora.MaxSize = New System.Drawing.Size(0, 24)
        Me.lciHabilitaHora.MinSize = New System.Drawing.Size(1, 24)
        Me.lciHabilitaHora.Name = "lciHabilitaHora"
        Me.lciHabilitaHora.Size = New System.Drawing.Size(334, 24)
        Me.lciHabilitaHora.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciHabilitaHora.TextSize = New System.Drawing.Size(0, 0)
        Me.lciHabilitaHora.TextVisible = False
        '
        'lciSelecaoRelatorio
        '
        Me.lciSelecaoRelatorio.Control = Me.cboSelecaoRelatorio
        Me.lciSelecaoRelatorio.Location = New System.Drawing.Point(0, 64)
        Me.lciSelecaoRelatorio.MaxSize = New System.Drawing.Size(0, 45)
        Me.lciSelecaoRelatorio.MinSize = New System.Drawing.Size(153, 45)
        Me.lciSelecaoRelatorio.Name = "lciSelecaoRelatorio"
        Me.lciSelecaoRelatorio.Size = New System.Drawing.Size(334, 45)
        Me.lciSelecaoRelatorio.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSelecaoRelatorio.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 0)
        Me.lciSelecaoRelatorio.Text = "Seleção do Relatório"
        Me.lciSelecaoRelatorio.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSelecaoRelatorio.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciSomenteVendaComClienteVinculado
        '
        Me.lciSomenteVendaComClienteVinculado.Control = Me.chkSomenteVendaComClienteVinculado
        Me.lciSomenteVendaComClienteVinculado.Location = New System.Drawing.Point(0, 189)
        Me.lciSomenteVendaComClienteVinculado.MaxSize = New System.Drawing.Size(0, 24)
        Me.lciSomenteVendaComClienteVinculado.MinSize = New System.Drawing.Size(79, 24)
        Me.lciSomenteVendaComClienteVinculado.Name = "lciSomenteVendaComClienteVinculado"
        Me.lciSomenteVendaComClienteVinculado.Size = New System.Drawing.Size(334, 24)
        Me.lciSomenteVendaComClienteVinculado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSomenteVendaComClienteVinculado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciSomenteVendaComClienteVinculado.TextVisible = False
        '
        'lciNaoImprimirGrafico
        '
        Me.lciNaoImprimirGrafico.Control = Me.chkNaoImprimirGrafico
        Me.lciNaoImprimirGrafico.Location = New System.Drawing.Point(0, 213)
        Me.lciNaoImprimirGrafico.MaxSize = New System.Drawing.Size(0, 24)
        Me.lciNaoImprimirGrafico.MinSize = New System.Drawing.Size(79, 24)
        Me.lciNaoImprimirGrafico.Name = "lciNaoImprimirGrafico"
        Me.lciNaoImprimirGrafico.Size = New System.Drawing.Size(334, 24)
        Me.lciNaoImprimirGrafico.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNaoImprimirGrafico.TextSize = New System.Drawing.Size(0, 0)
        Me.lciNaoImprimirGrafico.TextVisible = False
        '
        'lciTxtCriterioPesquisa
        '
        Me.lciTxtCriterioPesquisa.Control = Me.txtCriterioPesquisa
        Me.lciTxtCriterioPesquisa.Location = New System.Drawing.Point(0, 237)
        Me.lciTxtCriterioPesquisa.Name = "lciTxtCriterioPesquisa"
        Me.lciTxtCriterioPesquisa.Size = New System.Drawing.Size(334, 40)
        Me.lciTxtCriterioPesquisa.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtCriterioPesquisa.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciEmpresas
        '
        Me.lciEmpresas.Control = Me.chkEmpresas
        Me.lciEmpresas.Location = New System.Drawing.Point(0, 277)
        Me.lciEmpresas.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciEmpresas.MinSize = New System.Drawing.Size(159, 40)
        Me.lciEmpresas.Name = "lciEmpresas"
        Me.lciEmpresas.Size = New System.Drawing.Size(334, 40)
        Me.lciEmpresas.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEmpresas.Text = "Empresas"
        Me.lciEmpresas.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciEmpresas.TextSize = New System.Drawing.Size(102, 13)
        Me.lciEmpresas.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'lciModeloImpressao
        '
        Me.lciModeloImpressao.Control = Me.cboModeloImpressao
        Me.lciModeloImpressao.Location = New System.Drawing.Point(0, 109)
        Me.lciModeloImpressao.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciModeloImpressao.MinSize = New System.Drawing.Size(159, 40)
        Me.lciModeloImpressao.Name = "lciModeloImpressao"
        Me.lciModeloImpressao.Size = New System.Drawing.Size(334, 40)
        Me.lciModeloImpressao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciModeloImpressao.Text = "Modelo de Impressão"
        Me.lciModeloImpressao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciModeloImpressao.TextSize = New System.Drawing.Size(102, 13)
        Me.lciModeloImpressao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'lciStatus
        '
        Me.lciStatus.Control = Me.cboStatus
        Me.lciStatus.Location = New System.Drawing.Point(0, 149)
        Me.lciStatus.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciStatus.MinSize = New System.Drawing.Size(159, 40)
        Me.lciStatus.Name = "lciStatus"
        Me.lciStatus.Size = New System.Drawing.Size(334, 40)
        Me.lciStatus.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciStatus.Text = "Status"
        Me.lciStatus.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciStatus.TextSize = New System.Drawing.Size(102, 13)
        Me.lciStatus.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'lcBaseRelatorio
        '
        Me.lcBaseRelatorio.AllowCustomization = False
        Me.lcBaseRelatorio.Controls.Add(Me.chcGrafico)
        Me.lcBaseRelatorio.Controls.Add(Me.grdControlRelatorio)
        Me.lcBaseRelatorio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseRelatorio.Location = New System.Drawing.Point(354, 107)
        Me.lcBaseRelatorio.Name = "lcBaseRelatorio"
        Me.lcBaseRelatorio.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRelatorio.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRelatorio.Root = Me.lcgRelatorio
        Me.lcBaseRelatorio.Size = New System.Drawing.Size(670, 593)
        Me.lcBaseRelatorio.TabIndex = 2
        Me.lcBaseRelatorio.Text = "LayoutControl1"
        '
        'chcGrafico
        '
        Me.chcGrafico.Legend.Name = "Default Legend"
        Me.chcGrafico.Location = New System.Drawing.Point(12, 387)
        Me.chcGrafico.Name = "chcGrafico"
        Me.chcGrafico.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.chcGrafico.Size = New System.Drawing.Size(646, 194)
        Me.chcGrafico.TabIndex = 8
        '
        'grdControlRelatorio
        '
        Me.grdControlRelatorio.Location = New System.Drawing.Point(12, 34)
        Me.grdControlRelatorio.MainView = Me.grdViewRelatorio
        Me.grdControlRelatorio.Name = "grdControlRelatorio"
        Me.grdControlRelatorio.Size = New System.Drawing.Size(646, 349)
        Me.grdControlRelatorio.TabIndex = 7
        Me.grdControlRelatorio.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewRelatorio})
        '
        'grdViewRelatorio
        '
        Me.grdViewRelatorio.GridControl = Me.grdControlRelatorio
        Me.grdViewRelatorio.Name = "grdViewRelatorio"
        '
        'lcgRelatorio
        '
        Me.lcgRelatorio.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgRelatorio.GroupBordersVisible = False
        Me.lcgRelatorio.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGrid, Me.lciGrafico})
        Me.lcgRelatorio.Name = "lcgRelatorio"
        Me.lcgRelatorio.Size = New System.Drawing.Size(670, 593)
        Me.lcgRelatorio.TextVisible = False
        '
        'lciGrid
        '
        Me.lciGrid.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciGrid.AppearanceItemCaption.Options.UseFont = True
        Me.lciGrid.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lciGrid.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lciGrid.Control = Me.grdControlRelatorio
        Me.lciGrid.Location = New System.Drawing.Point(0, 0)
        Me.lciGrid.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGrid.Name = "lciGrid"
        Me.lciGrid.Size = New System.Drawing.Size(650, 375)
        Me.lciGrid.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrid.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrid.TextSize = New System.Drawing.Size(52, 19)
        '
        'lciGrafico
        '
        Me.lciGrafico.Control = Me.chcGrafico
        Me.lciGrafico.Location = New System.Drawing.Point(0, 375)
        Me.lciGrafico.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGrafico.Name = "lciGrafico"
        Me.lciGrafico.Size = New System.Drawing.Size(650, 198)
        Me.lciGrafico.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrafico.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrafico.TextVisible = False
        '
        'frm_relatorio_base
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBaseRelatorio)
        Me.Controls.Add(Me.nbcFiltro)
        Me.Controls.Add(Me.tcMenu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_relatorio_base"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_relatorio_base"
        CType(Me.nbcFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nbcFiltro.ResumeLayout(False)
        Me.NavBarGroupControlContainer1.ResumeLayout(False)
        CType(Me.lcBaseFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseFiltro.ResumeLayout(False)
        CType(Me.cboStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboModeloImpressao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEmpresas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCriterioPesquisa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNaoImprimirGrafico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSomenteVendaComClienteVinculado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSelecaoRelatorio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHabilitaHora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tseHoraFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tseHoraInicial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataInicial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataInicial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciHoraInicial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataFinal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciHoraFinal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciHabilitaHora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSelecaoRelatorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSomenteVendaComClienteVinculado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNaoImprimirGrafico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtCriterioPesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEmpresas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciModeloImpressao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRelatorio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRelatorio.ResumeLayout(False)
        CType(Me.chcGrafico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlRelatorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewRelatorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgRelatorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrafico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
