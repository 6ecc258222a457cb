<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_delivery_mapa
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
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_delivery_mapa))
    Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
    Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
    Me.cboOpcaoMapa = New DevExpress.XtraEditors.ComboBoxEdit()
    Me.btnCheckChaveGoogleMaps = New DevExpress.XtraEditors.SimpleButton()
    Me.txtChaveGoogleMaps = New DevExpress.XtraEditors.TextEdit()
    Me.txtGerarArea = New DevExpress.XtraEditors.TextEdit()
    Me.btnRestaurar = New DevExpress.XtraEditors.SimpleButton()
    Me.tabControlHistoricoMapa = New DevExpress.XtraTab.XtraTabControl()
    Me.tabPageMapa = New DevExpress.XtraTab.XtraTabPage()
    Me.mapaGeral = New DevExpress.XtraMap.MapControl()
    Me.tabPageHistorico = New DevExpress.XtraTab.XtraTabPage()
    Me.grdCntrolHistoricoMapa = New DevExpress.XtraGrid.GridControl()
    Me.grdViewHistoricoMapa = New DevExpress.XtraGrid.Views.Grid.GridView()
    Me.btnGerarArea = New DevExpress.XtraEditors.SimpleButton()
    Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
    Me.btnExcluir = New DevExpress.XtraEditors.SimpleButton()
    Me.btnSalvar = New DevExpress.XtraEditors.SimpleButton()
    Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
    Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
    Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
    Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
    Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.layoutControlBtnSalvar = New DevExpress.XtraLayout.LayoutControlItem()
    Me.layoutControlBtnExcluir = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.layoutBtnRestaurar = New DevExpress.XtraLayout.LayoutControlItem()
    Me.layoutControlBtnGerarArea = New DevExpress.XtraLayout.LayoutControlItem()
    Me.layoutControlTxtKm = New DevExpress.XtraLayout.LayoutControlItem()
    Me.lciChaveMapa = New DevExpress.XtraLayout.LayoutControlItem()
    Me.lciCarregaMapa = New DevExpress.XtraLayout.LayoutControlItem()
    Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.lciOpcaoMapa = New DevExpress.XtraLayout.LayoutControlItem()
    Me.ImageLayer1 = New DevExpress.XtraMap.ImageLayer()
    Me.BingMapDataProvider1 = New DevExpress.XtraMap.BingMapDataProvider()
    Me.VectorItemsLayer1 = New DevExpress.XtraMap.VectorItemsLayer()
    Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
    Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
    CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.LayoutControl1.SuspendLayout()
    CType(Me.cboOpcaoMapa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtChaveGoogleMaps.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtGerarArea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tabControlHistoricoMapa, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.tabControlHistoricoMapa.SuspendLayout()
    Me.tabPageMapa.SuspendLayout()
    CType(Me.mapaGeral, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.tabPageHistorico.SuspendLayout()
    CType(Me.grdCntrolHistoricoMapa, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.grdViewHistoricoMapa, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layoutControlBtnSalvar, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layoutControlBtnExcluir, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layoutBtnRestaurar, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layoutControlBtnGerarArea, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layoutControlTxtKm, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciChaveMapa, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciCarregaMapa, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciOpcaoMapa, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'LayoutControl1
    '
    Me.LayoutControl1.AllowCustomization = False
    Me.LayoutControl1.Controls.Add(Me.cboOpcaoMapa)
    Me.LayoutControl1.Controls.Add(Me.btnCheckChaveGoogleMaps)
    Me.LayoutControl1.Controls.Add(Me.txtChaveGoogleMaps)
    Me.LayoutControl1.Controls.Add(Me.txtGerarArea)
    Me.LayoutControl1.Controls.Add(Me.btnRestaurar)
    Me.LayoutControl1.Controls.Add(Me.tabControlHistoricoMapa)
    Me.LayoutControl1.Controls.Add(Me.btnGerarArea)
    Me.LayoutControl1.Controls.Add(Me.SeparatorControl1)
    Me.LayoutControl1.Controls.Add(Me.btnExcluir)
    Me.LayoutControl1.Controls.Add(Me.btnSalvar)
    Me.LayoutControl1.Controls.Add(Me.LabelControl4)
    Me.LayoutControl1.Controls.Add(Me.LabelControl3)
    Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
    Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControl1.Name = "LayoutControl1"
    Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(896, 421, 650, 400)
    Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
    Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
    Me.LayoutControl1.Root = Me.LayoutControlGroup1
    Me.LayoutControl1.Size = New System.Drawing.Size(1024, 700)
    Me.LayoutControl1.TabIndex = 0
    Me.LayoutControl1.Text = "LayoutControl1"
    '
    'cboOpcaoMapa
    '
    Me.cboOpcaoMapa.Location = New System.Drawing.Point(2, 72)
    Me.cboOpcaoMapa.Name = "cboOpcaoMapa"
    Me.cboOpcaoMapa.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cboOpcaoMapa.Properties.Appearance.Options.UseFont = True
    Me.cboOpcaoMapa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.cboOpcaoMapa.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
    Me.cboOpcaoMapa.Size = New System.Drawing.Size(150, 20)
    Me.cboOpcaoMapa.TabIndex = 241
    '
    'btnCheckChaveGoogleMaps
    '
    Me.btnCheckChaveGoogleMaps.ImageOptions.Image = CType(resources.GetObject("btnCheckChaveGoogleMaps.ImageOptions.Image"), System.Drawing.Image)
    Me.btnCheckChaveGoogleMaps.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
    Me.btnCheckChaveGoogleMaps.Location = New System.Drawing.Point(945, 56)
    Me.btnCheckChaveGoogleMaps.Name = "btnCheckChaveGoogleMaps"
    Me.btnCheckChaveGoogleMaps.Size = New System.Drawing.Size(77, 36)
    ToolTipTitleItem1.Text = "Maps"
    ToolTipItem1.LeftIndent = 6
    ToolTipItem1.Text = "Realiza o teste na chave informada"
    ToolTipTitleItem2.LeftIndent = 6
    ToolTipTitleItem2.Text = "Gw"
    SuperToolTip1.Items.Add(ToolTipTitleItem1)
    SuperToolTip1.Items.Add(ToolTipItem1)
    SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
    SuperToolTip1.Items.Add(ToolTipTitleItem2)
    Me.btnCheckChaveGoogleMaps.SuperTip = SuperToolTip1
    Me.btnCheckChaveGoogleMaps.TabIndex = 240
    '
    'txtChaveGoogleMaps
    '
    Me.txtChaveGoogleMaps.Location = New System.Drawing.Point(156, 72)
    Me.txtChaveGoogleMaps.Name = "txtChaveGoogleMaps"
    Me.txtChaveGoogleMaps.Size = New System.Drawing.Size(785, 20)
    Me.txtChaveGoogleMaps.TabIndex = 239
    '
    'txtGerarArea
    '
    Me.txtGerarArea.Location = New System.Drawing.Point(737, 122)
    Me.txtGerarArea.Name = "txtGerarArea"
    Me.txtGerarArea.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.txtGerarArea.Properties.AppearanceFocused.Options.UseBackColor = True
    Me.txtGerarArea.Size = New System.Drawing.Size(137, 20)
    Me.txtGerarArea.TabIndex = 237
    '
    'btnRestaurar
    '
    Me.btnRestaurar.ImageOptions.Image = CType(resources.GetObject("btnRestaurar.ImageOptions.Image"), System.Drawing.Image)
    Me.btnRestaurar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
    Me.btnRestaurar.Location = New System.Drawing.Point(872, 2)
    Me.btnRestaurar.LookAndFeel.SkinName = "McSkin"
    Me.btnRestaurar.LookAndFeel.UseDefaultLookAndFeel = False
    Me.btnRestaurar.MaximumSize = New System.Drawing.Size(40, 40)
    Me.btnRestaurar.MinimumSize = New System.Drawing.Size(150, 40)
    Me.btnRestaurar.Name = "btnRestaurar"
    Me.btnRestaurar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.btnRestaurar.Size = New System.Drawing.Size(150, 40)
    Me.btnRestaurar.TabIndex = 236
    Me.btnRestaurar.Text = "Restaurar"
    Me.btnRestaurar.Visible = False
    '
    'tabControlHistoricoMapa
    '
    Me.tabControlHistoricoMapa.Location = New System.Drawing.Point(2, 175)
    Me.tabControlHistoricoMapa.Name = "tabControlHistoricoMapa"
    Me.tabControlHistoricoMapa.SelectedTabPage = Me.tabPageMapa
    Me.tabControlHistoricoMapa.Size = New System.Drawing.Size(1020, 523)
    Me.tabControlHistoricoMapa.TabIndex = 235
    Me.tabControlHistoricoMapa.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPageMapa, Me.tabPageHistorico})
    '
    'tabPageMapa
    '
    Me.tabPageMapa.Controls.Add(Me.mapaGeral)
    Me.tabPageMapa.Name = "tabPageMapa"
    Me.tabPageMapa.Size = New System.Drawing.Size(1014, 495)
    Me.tabPageMapa.Text = "Mapa"
    '
    'mapaGeral
    '
    Me.mapaGeral.Location = New System.Drawing.Point(0, 0)
    Me.mapaGeral.Name = "mapaGeral"
    Me.mapaGeral.Size = New System.Drawing.Size(1020, 574)
    Me.mapaGeral.TabIndex = 4
    '
    'tabPageHistorico
    '
    Me.tabPageHistorico.Controls.Add(Me.grdCntrolHistoricoMapa)
    Me.tabPageHistorico.Name = "tabPageHistorico"
    Me.tabPageHistorico.Size = New System.Drawing.Size(1014, 495)
    Me.tabPageHistorico.Text = "Historico"
    '
    'grdCntrolHistoricoMapa
    '
    Me.grdCntrolHistoricoMapa.Dock = System.Windows.Forms.DockStyle.Fill
    Me.grdCntrolHistoricoMapa.Location = New System.Drawing.Point(0, 0)
    Me.grdCntrolHistoricoMapa.MainView = Me.grdViewHistoricoMapa
    Me.grdCntrolHistoricoMapa.Name = "grdCntrolHistoricoMapa"
    Me.grdCntrolHistoricoMapa.Size = New System.Drawing.Size(1014, 495)
    Me.grdCntrolHistoricoMapa.TabIndex = 5
    Me.grdCntrolHistoricoMapa.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewHistoricoMapa})
    '
    'grdViewHistoricoMapa
    '
    Me.grdViewHistoricoMapa.GridControl = Me.grdCntrolHistoricoMapa
    Me.grdViewHistoricoMapa.Name = "grdViewHistoricoMapa"
    Me.grdViewHistoricoMapa.OptionsView.ShowGroupPanel = False
    '
    'btnGerarArea
    '
    Me.btnGerarArea.ImageOptions.Image = CType(resources.GetObject("btnGerarArea.ImageOptions.Image"), System.Drawing.Image)
    Me.btnGerarArea.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
    Me.btnGerarArea.Location = New System.Drawing.Point(878, 106)
    Me.btnGerarArea.LookAndFeel.SkinName = "McSkin"
    Me.btnGerarArea.LookAndFeel.UseDefaultLookAndFeel = False
    Me.btnGerarArea.Name = "btnGerarArea"
    Me.btnGerarArea.Size = New System.Drawing.Size(144, 41)
    Me.btnGerarArea.TabIndex = 234
    Me.btnGerarArea.Text = "Gerar Area " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de Atendimento"
    '
    'SeparatorControl1
    '
    Me.SeparatorControl1.Location = New System.Drawing.Point(2, 151)
    Me.SeparatorControl1.Name = "SeparatorControl1"
    Me.SeparatorControl1.Size = New System.Drawing.Size(1020, 20)
    Me.SeparatorControl1.TabIndex = 232
    '
    'btnExcluir
    '
    Me.btnExcluir.ImageOptions.Image = CType(resources.GetObject("btnExcluir.ImageOptions.Image"), System.Drawing.Image)
    Me.btnExcluir.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
    Me.btnExcluir.Location = New System.Drawing.Point(718, 2)
    Me.btnExcluir.LookAndFeel.SkinName = "McSkin"
    Me.btnExcluir.LookAndFeel.UseDefaultLookAndFeel = False
    Me.btnExcluir.MaximumSize = New System.Drawing.Size(40, 40)
    Me.btnExcluir.MinimumSize = New System.Drawing.Size(150, 40)
    Me.btnExcluir.Name = "btnExcluir"
    Me.btnExcluir.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.btnExcluir.Size = New System.Drawing.Size(150, 40)
    Me.btnExcluir.TabIndex = 28
    Me.btnExcluir.Text = "Excluir"
    '
    'btnSalvar
    '
    Me.btnSalvar.ImageOptions.Image = CType(resources.GetObject("btnSalvar.ImageOptions.Image"), System.Drawing.Image)
    Me.btnSalvar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
    Me.btnSalvar.Location = New System.Drawing.Point(564, 2)
    Me.btnSalvar.LookAndFeel.SkinName = "McSkin"
    Me.btnSalvar.LookAndFeel.UseDefaultLookAndFeel = False
    Me.btnSalvar.MaximumSize = New System.Drawing.Size(40, 40)
    Me.btnSalvar.MinimumSize = New System.Drawing.Size(150, 40)
    Me.btnSalvar.Name = "btnSalvar"
    Me.btnSalvar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.btnSalvar.Size = New System.Drawing.Size(150, 40)
    Me.btnSalvar.TabIndex = 231
    Me.btnSalvar.Text = "Salvar"
    '
    'LabelControl4
    '
    Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
    Me.LabelControl4.Appearance.ForeColor = System.Drawing.SystemColors.ActiveCaption
    Me.LabelControl4.Appearance.Options.UseFont = True
    Me.LabelControl4.Appearance.Options.UseForeColor = True
    Me.LabelControl4.Location = New System.Drawing.Point(146, 2)
    Me.LabelControl4.Name = "LabelControl4"
    Me.LabelControl4.Size = New System.Drawing.Size(269, 28)
    Me.LabelControl4.TabIndex = 230
    Me.LabelControl4.Text = "Cadastro de Taxa por Área"
    '
    'LabelControl3
    '
    Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
    Me.LabelControl3.Appearance.ForeColor = System.Drawing.SystemColors.ButtonShadow
    Me.LabelControl3.Appearance.Options.UseFont = True
    Me.LabelControl3.Appearance.Options.UseForeColor = True
    Me.LabelControl3.Location = New System.Drawing.Point(46, 2)
    Me.LabelControl3.Name = "LabelControl3"
    Me.LabelControl3.Size = New System.Drawing.Size(96, 28)
    Me.LabelControl3.TabIndex = 229
    Me.LabelControl3.Text = "Delivery |"
    '
    'SimpleButton1
    '
    Me.SimpleButton1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.SimpleButton1.Enabled = False
    Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
    Me.SimpleButton1.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
    Me.SimpleButton1.Location = New System.Drawing.Point(2, 2)
    Me.SimpleButton1.LookAndFeel.SkinName = "McSkin"
    Me.SimpleButton1.LookAndFeel.UseDefaultLookAndFeel = False
    Me.SimpleButton1.MaximumSize = New System.Drawing.Size(40, 40)
    Me.SimpleButton1.MinimumSize = New System.Drawing.Size(40, 40)
    Me.SimpleButton1.Name = "SimpleButton1"
    Me.SimpleButton1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.SimpleButton1.Size = New System.Drawing.Size(40, 40)
    Me.SimpleButton1.TabIndex = 228
    '
    'LayoutControlGroup1
    '
    Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.LayoutControlGroup1.GroupBordersVisible = False
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.layoutControlBtnSalvar, Me.layoutControlBtnExcluir, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.LayoutControlItem10, Me.layoutBtnRestaurar, Me.layoutControlBtnGerarArea, Me.layoutControlTxtKm, Me.lciChaveMapa, Me.lciCarregaMapa, Me.EmptySpaceItem4, Me.EmptySpaceItem3, Me.lciOpcaoMapa})
    Me.LayoutControlGroup1.Name = "Root"
    Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
    Me.LayoutControlGroup1.Size = New System.Drawing.Size(1024, 700)
    Me.LayoutControlGroup1.TextVisible = False
    '
    'EmptySpaceItem2
    '
    Me.EmptySpaceItem2.AllowHotTrack = False
    Me.EmptySpaceItem2.Location = New System.Drawing.Point(417, 0)
    Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
    Me.EmptySpaceItem2.Size = New System.Drawing.Size(145, 44)
    Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem4
    '
    Me.LayoutControlItem4.Control = Me.SimpleButton1
    Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem4.Name = "LayoutControlItem4"
    Me.LayoutControlItem4.Size = New System.Drawing.Size(44, 44)
    Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem4.TextVisible = False
    '
    'LayoutControlItem5
    '
    Me.LayoutControlItem5.Control = Me.LabelControl3
    Me.LayoutControlItem5.Location = New System.Drawing.Point(44, 0)
    Me.LayoutControlItem5.Name = "LayoutControlItem5"
    Me.LayoutControlItem5.Size = New System.Drawing.Size(100, 44)
    Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem5.TextVisible = False
    '
    'LayoutControlItem6
    '
    Me.LayoutControlItem6.Control = Me.LabelControl4
    Me.LayoutControlItem6.Location = New System.Drawing.Point(144, 0)
    Me.LayoutControlItem6.Name = "LayoutControlItem6"
    Me.LayoutControlItem6.Size = New System.Drawing.Size(273, 44)
    Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem6.TextVisible = False
    '
    'layoutControlBtnSalvar
    '
    Me.layoutControlBtnSalvar.Control = Me.btnSalvar
    Me.layoutControlBtnSalvar.Location = New System.Drawing.Point(562, 0)
    Me.layoutControlBtnSalvar.Name = "layoutControlBtnSalvar"
    Me.layoutControlBtnSalvar.Size = New System.Drawing.Size(154, 44)
    Me.layoutControlBtnSalvar.TextSize = New System.Drawing.Size(0, 0)
    Me.layoutControlBtnSalvar.TextVisible = False
    '
    'layoutControlBtnExcluir
    '
    Me.layoutControlBtnExcluir.Control = Me.btnExcluir
    Me.layoutControlBtnExcluir.Location = New System.Drawing.Point(716, 0)
    Me.layoutControlBtnExcluir.Name = "layoutControlBtnExcluir"
    Me.layoutControlBtnExcluir.Size = New System.Drawing.Size(154, 44)
    Me.layoutControlBtnExcluir.TextSize = New System.Drawing.Size(0, 0)
    Me.layoutControlBtnExcluir.TextVisible = False
    '
    'LayoutControlItem3
    '
    Me.LayoutControlItem3.Control = Me.SeparatorControl1
    Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 149)
    Me.LayoutControlItem3.Name = "LayoutControlItem3"
    Me.LayoutControlItem3.Size = New System.Drawing.Size(1024, 24)
    Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem3.TextVisible = False
    '
    'EmptySpaceItem1
    '
    Me.EmptySpaceItem1.AllowHotTrack = False
    Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 104)
    Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 24)
    Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
    Me.EmptySpaceItem1.Size = New System.Drawing.Size(735, 45)
    Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem10
    '
    Me.LayoutControlItem10.Control = Me.tabControlHistoricoMapa
    Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 173)
    Me.LayoutControlItem10.Name = "LayoutControlItem10"
    Me.LayoutControlItem10.Size = New System.Drawing.Size(1024, 527)
    Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem10.TextVisible = False
    '
    'layoutBtnRestaurar
    '
    Me.layoutBtnRestaurar.Control = Me.btnRestaurar
    Me.layoutBtnRestaurar.Location = New System.Drawing.Point(870, 0)
    Me.layoutBtnRestaurar.Name = "layoutBtnRestaurar"
    Me.layoutBtnRestaurar.Size = New System.Drawing.Size(154, 44)
    Me.layoutBtnRestaurar.TextSize = New System.Drawing.Size(0, 0)
    Me.layoutBtnRestaurar.TextVisible = False
    Me.layoutBtnRestaurar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    '
    'layoutControlBtnGerarArea
    '
    Me.layoutControlBtnGerarArea.Control = Me.btnGerarArea
    Me.layoutControlBtnGerarArea.Location = New System.Drawing.Point(876, 104)
    Me.layoutControlBtnGerarArea.MaxSize = New System.Drawing.Size(148, 45)
    Me.layoutControlBtnGerarArea.MinSize = New System.Drawing.Size(148, 45)
    Me.layoutControlBtnGerarArea.Name = "layoutControlBtnGerarArea"
    Me.layoutControlBtnGerarArea.Size = New System.Drawing.Size(148, 45)
    Me.layoutControlBtnGerarArea.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.layoutControlBtnGerarArea.TextSize = New System.Drawing.Size(0, 0)
    Me.layoutControlBtnGerarArea.TextVisible = False
    '
    'layoutControlTxtKm
    '
    Me.layoutControlTxtKm.Control = Me.txtGerarArea
    Me.layoutControlTxtKm.Location = New System.Drawing.Point(735, 104)
    Me.layoutControlTxtKm.MaxSize = New System.Drawing.Size(203, 40)
    Me.layoutControlTxtKm.MinSize = New System.Drawing.Size(99, 40)
    Me.layoutControlTxtKm.Name = "layoutControlTxtKm"
    Me.layoutControlTxtKm.Size = New System.Drawing.Size(141, 45)
    Me.layoutControlTxtKm.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.layoutControlTxtKm.Text = "KM"
    Me.layoutControlTxtKm.TextLocation = DevExpress.Utils.Locations.Bottom
    Me.layoutControlTxtKm.TextSize = New System.Drawing.Size(212, 13)
    '
    'lciChaveMapa
    '
    Me.lciChaveMapa.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lciChaveMapa.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.lciChaveMapa.AppearanceItemCaption.Options.UseFont = True
    Me.lciChaveMapa.AppearanceItemCaption.Options.UseForeColor = True
    Me.lciChaveMapa.Control = Me.txtChaveGoogleMaps
    Me.lciChaveMapa.Location = New System.Drawing.Point(154, 54)
    Me.lciChaveMapa.MinSize = New System.Drawing.Size(153, 40)
    Me.lciChaveMapa.Name = "lciChaveMapa"
    Me.lciChaveMapa.Size = New System.Drawing.Size(789, 40)
    Me.lciChaveMapa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.lciChaveMapa.Text = "Chave apenas para Consulta e calculo"
    Me.lciChaveMapa.TextLocation = DevExpress.Utils.Locations.Bottom
    Me.lciChaveMapa.TextSize = New System.Drawing.Size(212, 13)
    '
    'lciCarregaMapa
    '
    Me.lciCarregaMapa.Control = Me.btnCheckChaveGoogleMaps
    Me.lciCarregaMapa.Location = New System.Drawing.Point(943, 54)
    Me.lciCarregaMapa.MaxSize = New System.Drawing.Size(81, 0)
    Me.lciCarregaMapa.MinSize = New System.Drawing.Size(54, 24)
    Me.lciCarregaMapa.Name = "lciCarregaMapa"
    Me.lciCarregaMapa.Size = New System.Drawing.Size(81, 40)
    Me.lciCarregaMapa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.lciCarregaMapa.TextSize = New System.Drawing.Size(0, 0)
    Me.lciCarregaMapa.TextVisible = False
    '
    'EmptySpaceItem4
    '
    Me.EmptySpaceItem4.AllowHotTrack = False
    Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 44)
    Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
    Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(104, 10)
    Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
    Me.EmptySpaceItem4.Size = New System.Drawing.Size(1024, 10)
    Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem3
    '
    Me.EmptySpaceItem3.AllowHotTrack = False
    Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 94)
    Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
    Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(104, 10)
    Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
    Me.EmptySpaceItem3.Size = New System.Drawing.Size(1024, 10)
    Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
    '
    'lciOpcaoMapa
    '
    Me.lciOpcaoMapa.Control = Me.cboOpcaoMapa
    Me.lciOpcaoMapa.Location = New System.Drawing.Point(0, 54)
    Me.lciOpcaoMapa.MaxSize = New System.Drawing.Size(154, 40)
    Me.lciOpcaoMapa.MinSize = New System.Drawing.Size(154, 40)
    Me.lciOpcaoMapa.Name = "lciOpcaoMapa"
    Me.lciOpcaoMapa.Size = New System.Drawing.Size(154, 40)
    Me.lciOpcaoMapa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.lciOpcaoMapa.Text = "Opção Mapa"
    Me.lciOpcaoMapa.TextLocation = DevExpress.Utils.Locations.Bottom
    Me.lciOpcaoMapa.TextSize = New System.Drawing.Size(212, 13)
    '
    'BingMapDataProvider1
    '
    Me.BingMapDataProvider1.BingKey = "YOUR_BING_MAPS_KEY"
    Me.BingMapDataProvider1.Kind = DevExpress.XtraMap.BingMapKind.Hybrid
    '
    'ContextMenuStrip1
    '
    Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
    Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
    '
    'frm_delivery_mapa
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(1024, 700)
    Me.Controls.Add(Me.LayoutControl1)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
    Me.Name = "frm_delivery_mapa"
    Me.ShowInTaskbar = False
    Me.Text = "frm_delivery_mapa"
    Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.LayoutControl1.ResumeLayout(False)
    CType(Me.cboOpcaoMapa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtChaveGoogleMaps.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtGerarArea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tabControlHistoricoMapa, System.ComponentModel.ISupportInitialize).EndInit()
    Me.tabControlHistoricoMapa.ResumeLayout(False)
    Me.tabPageMapa.ResumeLayout(False)
    CType(Me.mapaGeral, System.ComponentModel.ISupportInitialize).EndInit()
    Me.tabPageHistorico.ResumeLayout(False)
    CType(Me.grdCntrolHistoricoMapa, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.grdViewHistoricoMapa, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.layoutControlBtnSalvar, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.layoutControlBtnExcluir, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.layoutBtnRestaurar, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.layoutControlBtnGerarArea, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.layoutControlTxtKm, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciChaveMapa, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciCarregaMapa, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciOpcaoMapa, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
  Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
  Friend WithEvents ImageLayer1 As DevExpress.XtraMap.ImageLayer
  Friend WithEvents BingMapDataProvider1 As DevExpress.XtraMap.BingMapDataProvider
  Friend WithEvents VectorItemsLayer1 As DevExpress.XtraMap.VectorItemsLayer
  Friend WithEvents mapaGeral As DevExpress.XtraMap.MapControl
  Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
  Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents btnSalvar As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents layoutControlBtnSalvar As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents btnExcluir As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents layoutControlBtnExcluir As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents SeparatorControl1 As DevExpress.XtraEditors.SeparatorControl
  Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents btnGerarArea As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents layoutControlBtnGerarArea As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
  Friend WithEvents tabControlHistoricoMapa As DevExpress.XtraTab.XtraTabControl
  Friend WithEvents tabPageMapa As DevExpress.XtraTab.XtraTabPage
  Friend WithEvents tabPageHistorico As DevExpress.XtraTab.XtraTabPage
  Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents grdCntrolHistoricoMapa As DevExpress.XtraGrid.GridControl
  Friend WithEvents grdViewHistoricoMapa As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents btnRestaurar As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents layoutBtnRestaurar As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents txtGerarArea As DevExpress.XtraEditors.TextEdit
  Friend WithEvents layoutControlTxtKm As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents txtChaveGoogleMaps As DevExpress.XtraEditors.TextEdit
  Friend WithEvents lciChaveMapa As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents btnCheckChaveGoogleMaps As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents lciCarregaMapa As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents cboOpcaoMapa As DevExpress.XtraEditors.ComboBoxEdit
  Friend WithEvents lciOpcaoMapa As DevExpress.XtraLayout.LayoutControlItem
End Class
