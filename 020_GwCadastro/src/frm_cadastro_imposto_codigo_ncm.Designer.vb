<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cadastro_imposto_codigo_ncm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_imposto_codigo_ncm))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAtualizarTabela = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.grpBtnNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpExcluir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnAtualizarTabela = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnImprimir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlNcm = New DevExpress.XtraGrid.GridControl()
        Me.grdViewNcm = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtDescricao = New DevExpress.XtraEditors.TextEdit()
        Me.txtAliquotaMunicipal = New DevExpress.XtraEditors.TextEdit()
        Me.txtAliquotaEstadual = New DevExpress.XtraEditors.TextEdit()
        Me.txtAliquotaImportado = New DevExpress.XtraEditors.TextEdit()
        Me.txtAliquotaNacional = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoNcm = New DevExpress.XtraEditors.TextEdit()
        Me.lcGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCodigoNcm = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAliquotaFederalNacional = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAliquotaFederalImportado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAliquotaEstadual = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAliquotaImpostoMunicipal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDescricao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdNcm = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlNcm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewNcm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAliquotaMunicipal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAliquotaEstadual.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAliquotaImportado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAliquotaNacional.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoNcm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCodigoNcm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAliquotaFederalNacional, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAliquotaFederalImportado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAliquotaEstadual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAliquotaImpostoMunicipal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDescricao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdNcm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FormAssistant1
        '
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnGravar, Me.btnVoltar, Me.btnImprimir, Me.btnAtualizarTabela, Me.btnExcluir, Me.lblEmpresa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 8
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
        Me.RibbonControl1.Size = New System.Drawing.Size(1016, 77)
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
        'btnGravar
        '
        Me.btnGravar.Caption = "Inserir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGravar.Id = 2
        Me.btnGravar.ImageOptions.LargeImage = My.Resources.Resources.save
        Me.btnGravar.Name = "btnGravar"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Id = 3
        Me.btnVoltar.ImageOptions.LargeImage = My.Resources.Resources.voltar
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        Me.btnImprimir.Id = 4
        Me.btnImprimir.ImageOptions.LargeImage = My.Resources.Resources.print
        Me.btnImprimir.Name = "btnImprimir"
        '
        'btnAtualizarTabela
        '
        Me.btnAtualizarTabela.Caption = "Atualizar Tabela" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btnAtualizarTabela.Id = 5
        Me.btnAtualizarTabela.ImageOptions.Image = CType(resources.GetObject("btnAtualizarTabela.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAtualizarTabela.ImageOptions.LargeImage = CType(resources.GetObject("btnAtualizarTabela.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnAtualizarTabela.Name = "btnAtualizarTabela"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        Me.btnExcluir.Id = 6
        Me.btnExcluir.ImageOptions.LargeImage = My.Resources.Resources.excluir
        Me.btnExcluir.Name = "btnExcluir"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Id = 7
        Me.lblEmpresa.ImageOptions.Image = CType(resources.GetObject("lblEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.lblEmpresa.ImageOptions.LargeImage = CType(resources.GetObject("lblEmpresa.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.grpBtnNovo, Me.grpBtnGravar, Me.grpExcluir, Me.grpBtnAtualizarTabela, Me.grpBtnImprimir, Me.grpBtnVoltar})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'grpBtnNovo
        '
        Me.grpBtnNovo.AllowTextClipping = False
        Me.grpBtnNovo.ItemLinks.Add(Me.btnNovo)
        Me.grpBtnNovo.Name = "grpBtnNovo"
        Me.grpBtnNovo.ShowCaptionButton = False
        '
        'grpBtnGravar
        '
        Me.grpBtnGravar.AllowTextClipping = False
        Me.grpBtnGravar.ItemLinks.Add(Me.btnGravar)
        Me.grpBtnGravar.Name = "grpBtnGravar"
        Me.grpBtnGravar.ShowCaptionButton = False
        '
        'grpExcluir
        '
        Me.grpExcluir.AllowTextClipping = False
        Me.grpExcluir.ItemLinks.Add(Me.btnExcluir)
        Me.grpExcluir.Name = "grpExcluir"
        Me.grpExcluir.ShowCaptionButton = False
        '
        'grpBtnAtualizarTabela
        '
        Me.grpBtnAtualizarTabela.AllowTextClipping = False
        Me.grpBtnAtualizarTabela.ItemLinks.Add(Me.btnAtualizarTabela)
        Me.grpBtnAtualizarTabela.Name = "grpBtnAtualizarTabela"
        Me.grpBtnAtualizarTabela.ShowCaptionButton = False
        '
        'grpBtnImprimir
        '
        Me.grpBtnImprimir.AllowTextClipping = False
        Me.grpBtnImprimir.ItemLinks.Add(Me.btnImprimir)
        Me.grpBtnImprimir.Name = "grpBtnImprimir"
        Me.grpBtnImprimir.ShowCaptionButton = False
        Me.grpBtnImprimir.Visible = False
        '
        'grpBtnVoltar
        '
        Me.grpBtnVoltar.AllowTextClipping = False
        Me.grpBtnVoltar.ItemLinks.Add(Me.btnVoltar)
        Me.grpBtnVoltar.Name = "grpBtnVoltar"
        Me.grpBtnVoltar.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 648)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1016, 25)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.grdControlNcm)
        Me.lcBase.Controls.Add(Me.txtDescricao)
        Me.lcBase.Controls.Add(Me.txtAliquotaMunicipal)
        Me.lcBase.Controls.Add(Me.txtAliquotaEstadual)
        Me.lcBase.Controls.Add(Me.txtAliquotaImportado)
        Me.lcBase.Controls.Add(Me.txtAliquotaNacional)
        Me.lcBase.Controls.Add(Me.txtCodigoNcm)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 77)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(342, 124, 650, 400))
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrpBase
        Me.lcBase.Size = New System.Drawing.Size(1016, 571)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'grdControlNcm
        '
        Me.grdControlNcm.Location = New System.Drawing.Point(24, 104)
        Me.grdControlNcm.MainView = Me.grdViewNcm
        Me.grdControlNcm.MenuManager = Me.RibbonControl1
        Me.grdControlNcm.Name = "grdControlNcm"
        Me.grdControlNcm.Size = New System.Drawing.Size(968, 443)
        Me.grdControlNcm.TabIndex = 10
        Me.grdControlNcm.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewNcm})
        '
        'grdViewNcm
        '
        Me.grdViewNcm.GridControl = Me.grdControlNcm
        Me.grdViewNcm.Name = "grdViewNcm"
        '
        'txtDescricao
        '
        Me.txtDescricao.Location = New System.Drawing.Point(24, 80)
        Me.txtDescricao.MenuManager = Me.RibbonControl1
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricao.Size = New System.Drawing.Size(968, 20)
        Me.txtDescricao.TabIndex = 5
        '
        'txtAliquotaMunicipal
        '
        Me.txtAliquotaMunicipal.EnterMoveNextControl = True
        Me.txtAliquotaMunicipal.Location = New System.Drawing.Point(801, 40)
        Me.txtAliquotaMunicipal.MenuManager = Me.RibbonControl1
        Me.txtAliquotaMunicipal.Name = "txtAliquotaMunicipal"
        Me.txtAliquotaMunicipal.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAliquotaMunicipal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAliquotaMunicipal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAliquotaMunicipal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAliquotaMunicipal.Size = New System.Drawing.Size(191, 20)
        Me.txtAliquotaMunicipal.TabIndex = 4
        '
        'txtAliquotaEstadual
        '
        Me.txtAliquotaEstadual.EnterMoveNextControl = True
        Me.txtAliquotaEstadual.Location = New System.Drawing.Point(606, 40)
        Me.txtAliquotaEstadual.MenuManager = Me.RibbonControl1
        Me.txtAliquotaEstadual.Name = "txtAliquotaEstadual"
        Me.txtAliquotaEstadual.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAliquotaEstadual.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAliquotaEstadual.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAliquotaEstadual.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAliquotaEstadual.Size = New System.Drawing.Size(191, 20)
        Me.txtAliquotaEstadual.TabIndex = 3
        '
        'txtAliquotaImportado
        '
        Me.txtAliquotaImportado.EnterMoveNextControl = True
        Me.txtAliquotaImportado.Location = New System.Drawing.Point(412, 40)
        Me.txtAliquotaImportado.MenuManager = Me.RibbonControl1
        Me.txtAliquotaImportado.Name = "txtAliquotaImportado"
        Me.txtAliquotaImportado.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAliquotaImportado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAliquotaImportado.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAliquotaImportado.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAliquotaImportado.Size = New System.Drawing.Size(190, 20)
        Me.txtAliquotaImportado.TabIndex = 2
        '
        'txtAliquotaNacional
        '
        Me.txtAliquotaNacional.EnterMoveNextControl = True
        Me.txtAliquotaNacional.Location = New System.Drawing.Point(218, 40)
        Me.txtAliquotaNacional.MenuManager = Me.RibbonControl1
        Me.txtAliquotaNacional.Name = "txtAliquotaNacional"
        Me.txtAliquotaNacional.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAliquotaNacional.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAliquotaNacional.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAliquotaNacional.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAliquotaNacional.Size = New System.Drawing.Size(190, 20)
        Me.txtAliquotaNacional.TabIndex = 1
        '
        'txtCodigoNcm
        '
        Me.txtCodigoNcm.EnterMoveNextControl = True
        Me.txtCodigoNcm.Location = New System.Drawing.Point(24, 40)
        Me.txtCodigoNcm.MenuManager = Me.RibbonControl1
        Me.txtCodigoNcm.Name = "txtCodigoNcm"
        Me.txtCodigoNcm.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodigoNcm.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCodigoNcm.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoNcm.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoNcm.Properties.MaxLength = 11
        Me.txtCodigoNcm.Size = New System.Drawing.Size(190, 20)
        Me.txtCodigoNcm.TabIndex = 0
        '
        'lcGrpBase
        '
        Me.lcGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBase.GroupBordersVisible = False
        Me.lcGrpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.lcGrpBase.Name = "Root"
        Me.lcGrpBase.Size = New System.Drawing.Size(1016, 571)
        Me.lcGrpBase.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup1
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(996, 551)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCodigoNcm, Me.lciAliquotaFederalNacional, Me.lciAliquotaFederalImportado, Me.lciAliquotaEstadual, Me.lciAliquotaImpostoMunicipal, Me.lciDescricao, Me.lciGrdNcm})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(972, 527)
        '
        'lciCodigoNcm
        '
        Me.lciCodigoNcm.Control = Me.txtCodigoNcm
        Me.lciCodigoNcm.Location = New System.Drawing.Point(0, 0)
        Me.lciCodigoNcm.Name = "lciCodigoNcm"
        Me.lciCodigoNcm.Size = New System.Drawing.Size(194, 40)
        Me.lciCodigoNcm.Text = "Código NCM"
        Me.lciCodigoNcm.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCodigoNcm.TextSize = New System.Drawing.Size(127, 13)
        '
        'lciAliquotaFederalNacional
        '
        Me.lciAliquotaFederalNacional.Control = Me.txtAliquotaNacional
        Me.lciAliquotaFederalNacional.Location = New System.Drawing.Point(194, 0)
        Me.lciAliquotaFederalNacional.Name = "lciAliquotaFederalNacional"
        Me.lciAliquotaFederalNacional.Size = New System.Drawing.Size(194, 40)
        Me.lciAliquotaFederalNacional.Text = "Alíquota federal nacional"
        Me.lciAliquotaFederalNacional.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciAliquotaFederalNacional.TextSize = New System.Drawing.Size(127, 13)
        '
        'lciAliquotaFederalImportado
        '
        Me.lciAliquotaFederalImportado.Control = Me.txtAliquotaImportado
        Me.lciAliquotaFederalImportado.Location = New System.Drawing.Point(388, 0)
        Me.lciAliquotaFederalImportado.Name = "lciAliquotaFederalImportado"
        Me.lciAliquotaFederalImportado.Size = New System.Drawing.Size(194, 40)
        Me.lciAliquotaFederalImportado.Text = "Alíquota federal importado"
        Me.lciAliquotaFederalImportado.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciAliquotaFederalImportado.TextSize = New System.Drawing.Size(127, 13)
        '
        'lciAliquotaEstadual
        '
        Me.lciAliquotaEstadual.Control = Me.txtAliquotaEstadual
        Me.lciAliquotaEstadual.Location = New System.Drawing.Point(582, 0)
        Me.lciAliquotaEstadual.Name = "lciAliquotaEstadual"
        Me.lciAliquotaEstadual.Size = New System.Drawing.Size(195, 40)
        Me.lciAliquotaEstadual.Text = "Alíquota Estadual"
        Me.lciAliquotaEstadual.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciAliquotaEstadual.TextSize = New System.Drawing.Size(127, 13)
        '
        'lciAliquotaImpostoMunicipal
        '
        Me.lciAliquotaImpostoMunicipal.Control = Me.txtAliquotaMunicipal
        Me.lciAliquotaImpostoMunicipal.Location = New System.Drawing.Point(777, 0)
        Me.lciAliquotaImpostoMunicipal.Name = "lciAliquotaImpostoMunicipal"
        Me.lciAliquotaImpostoMunicipal.Size = New System.Drawing.Size(195, 40)
        Me.lciAliquotaImpostoMunicipal.Text = "Alíquota Municipal"
        Me.lciAliquotaImpostoMunicipal.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciAliquotaImpostoMunicipal.TextSize = New System.Drawing.Size(127, 13)
        '
        'lciDescricao
        '
        Me.lciDescricao.Control = Me.txtDescricao
        Me.lciDescricao.Location = New System.Drawing.Point(0, 40)
        Me.lciDescricao.Name = "lciDescricao"
        Me.lciDescricao.Size = New System.Drawing.Size(972, 40)
        Me.lciDescricao.Text = "Descrição"
        Me.lciDescricao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDescricao.TextSize = New System.Drawing.Size(127, 13)
        '
        'lciGrdNcm
        '
        Me.lciGrdNcm.Control = Me.grdControlNcm
        Me.lciGrdNcm.Location = New System.Drawing.Point(0, 80)
        Me.lciGrdNcm.Name = "lciGrdNcm"
        Me.lciGrdNcm.Size = New System.Drawing.Size(972, 447)
        Me.lciGrdNcm.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrdNcm.TextVisible = False
        '
        'frm_cadastro_imposto_codigo_ncm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 673)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_cadastro_imposto_codigo_ncm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Código NCM"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlNcm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewNcm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAliquotaMunicipal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAliquotaEstadual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAliquotaImportado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAliquotaNacional.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoNcm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCodigoNcm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAliquotaFederalNacional, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAliquotaFederalImportado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAliquotaEstadual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAliquotaImpostoMunicipal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDescricao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdNcm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents grpBtnNovo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnGravar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grpBtnVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAtualizarTabela As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpBtnImprimir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grpBtnAtualizarTabela As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpExcluir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents txtDescricao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAliquotaMunicipal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAliquotaEstadual As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAliquotaImportado As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAliquotaNacional As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCodigoNcm As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents grdControlNcm As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewNcm As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciCodigoNcm As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciAliquotaFederalNacional As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciAliquotaFederalImportado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciAliquotaEstadual As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciAliquotaImpostoMunicipal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDescricao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrdNcm As DevExpress.XtraLayout.LayoutControlItem
End Class
