<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_evrafen_app_qrcode
    Inherits DevExpress.XtraEditors.XtraForm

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
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_evrafen_app_qrcode))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnLimpar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluirTodos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGeraQrCode = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFechar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExportar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.cmbApps = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboCardapio = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtFinal = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlQrCode = New DevExpress.XtraGrid.GridControl()
        Me.grdViewQrCode = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtInicio = New DevExpress.XtraEditors.TextEdit()
        Me.cboLocalPedido = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciSetor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciInicio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciFinal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCardapio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCboApp = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.cmbApps.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCardapio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlQrCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewQrCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboLocalPedido.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSetor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciInicio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFinal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCardapio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCboApp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnLimpar, Me.btnGravar, Me.btnExcluirTodos, Me.btnGeraQrCode, Me.btnFechar, Me.btnExportar})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 7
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
        'btnLimpar
        '
        Me.btnLimpar.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btnLimpar.Id = 1
        Me.btnLimpar.ImageOptions.LargeImage = My.Resources.Resources._new
        Me.btnLimpar.Name = "btnLimpar"
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Gravar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGravar.Id = 2
        Me.btnGravar.ImageOptions.LargeImage = My.Resources.Resources.save
        Me.btnGravar.Name = "btnGravar"
        '
        'btnExcluirTodos
        '
        Me.btnExcluirTodos.Caption = "Excluir todo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Local"
        Me.btnExcluirTodos.Id = 3
        Me.btnExcluirTodos.ImageOptions.LargeImage = My.Resources.Resources.excluir
        Me.btnExcluirTodos.Name = "btnExcluirTodos"
        '
        'btnGeraQrCode
        '
        Me.btnGeraQrCode.Caption = "Imprimir " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "QrCode"
        Me.btnGeraQrCode.Id = 4
        Me.btnGeraQrCode.ImageOptions.LargeImage = CType(resources.GetObject("btnGeraQrCode.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnGeraQrCode.Name = "btnGeraQrCode"
        '
        'btnFechar
        '
        Me.btnFechar.Caption = "Fechar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnFechar.Id = 5
        Me.btnFechar.ImageOptions.LargeImage = My.Resources.Resources.voltar
        Me.btnFechar.Name = "btnFechar"
        '
        'btnExportar
        '
        Me.btnExportar.Caption = "Exportar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "QrCode"
        Me.btnExportar.Id = 6
        Me.btnExportar.ImageOptions.Image = CType(resources.GetObject("btnExportar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExportar.ImageOptions.LargeImage = CType(resources.GetObject("btnExportar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnExportar.Name = "btnExportar"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup6, Me.RibbonPageGroup5})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnLimpar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnGravar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnExcluirTodos)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnGeraQrCode)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnExportar)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        Me.RibbonPageGroup6.Visible = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnFechar)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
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
        Me.lcBase.Controls.Add(Me.cmbApps)
        Me.lcBase.Controls.Add(Me.cboCardapio)
        Me.lcBase.Controls.Add(Me.txtFinal)
        Me.lcBase.Controls.Add(Me.grdControlQrCode)
        Me.lcBase.Controls.Add(Me.txtInicio)
        Me.lcBase.Controls.Add(Me.cboLocalPedido)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 95)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1063, 443, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1008, 607)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'cmbApps
        '
        Me.cmbApps.Location = New System.Drawing.Point(12, 28)
        Me.cmbApps.MenuManager = Me.RibbonControl1
        Me.cmbApps.Name = "cmbApps"
        Me.cmbApps.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbApps.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbApps.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbApps.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbApps.Size = New System.Drawing.Size(318, 20)
        Me.cmbApps.TabIndex = 0
        '
        'cboCardapio
        '
        Me.cboCardapio.Location = New System.Drawing.Point(488, 28)
        Me.cboCardapio.MenuManager = Me.RibbonControl1
        Me.cboCardapio.Name = "cboCardapio"
        Me.cboCardapio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCardapio.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboCardapio.Size = New System.Drawing.Size(200, 20)
        Me.cboCardapio.TabIndex = 2
        '
        'txtFinal
        '
        Me.txtFinal.Location = New System.Drawing.Point(846, 28)
        Me.txtFinal.MenuManager = Me.RibbonControl1
        Me.txtFinal.Name = "txtFinal"
        Me.txtFinal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFinal.Properties.Appearance.Options.UseFont = True
        Me.txtFinal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFinal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtFinal.Size = New System.Drawing.Size(150, 20)
        Me.txtFinal.TabIndex = 4
        '
        'grdControlQrCode
        '
        Me.grdControlQrCode.Location = New System.Drawing.Point(12, 78)
        Me.grdControlQrCode.MainView = Me.grdViewQrCode
        Me.grdControlQrCode.MenuManager = Me.RibbonControl1
        Me.grdControlQrCode.Name = "grdControlQrCode"
        Me.grdControlQrCode.Size = New System.Drawing.Size(984, 517)
        Me.grdControlQrCode.TabIndex = 4
        Me.grdControlQrCode.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewQrCode})
        '
        'grdViewQrCode
        '
        Me.grdViewQrCode.GridControl = Me.grdControlQrCode
        Me.grdViewQrCode.Name = "grdViewQrCode"
        '
        'txtInicio
        '
        Me.txtInicio.EnterMoveNextControl = True
        Me.txtInicio.Location = New System.Drawing.Point(692, 28)
        Me.txtInicio.MenuManager = Me.RibbonControl1
        Me.txtInicio.Name = "txtInicio"
        Me.txtInicio.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInicio.Properties.Appearance.Options.UseFont = True
        Me.txtInicio.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtInicio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtInicio.Size = New System.Drawing.Size(150, 20)
        Me.txtInicio.TabIndex = 3
        '
        'cboLocalPedido
        '
        Me.cboLocalPedido.EnterMoveNextControl = True
        Me.cboLocalPedido.Location = New System.Drawing.Point(334, 28)
        Me.cboLocalPedido.MenuManager = Me.RibbonControl1
        Me.cboLocalPedido.Name = "cboLocalPedido"
        Me.cboLocalPedido.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLocalPedido.Properties.Appearance.Options.UseFont = True
        Me.cboLocalPedido.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboLocalPedido.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboLocalPedido.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboLocalPedido.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboLocalPedido.Size = New System.Drawing.Size(150, 20)
        Me.cboLocalPedido.TabIndex = 1
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciSetor, Me.lciInicio, Me.lciGrid, Me.EmptySpaceItem1, Me.lciFinal, Me.lciCardapio, Me.lciCboApp})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(1008, 607)
        Me.lcgBase.TextVisible = False
        '
        'lciSetor
        '
        Me.lciSetor.Control = Me.cboLocalPedido
        Me.lciSetor.CustomizationFormText = "Local do Pedido (Ex: Salão) - Cadastro do setor é realizado no configurações do s" &
    "istema"
        Me.lciSetor.Location = New System.Drawing.Point(322, 0)
        Me.lciSetor.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciSetor.MinSize = New System.Drawing.Size(154, 40)
        Me.lciSetor.Name = "lciSetor"
        Me.lciSetor.Size = New System.Drawing.Size(154, 40)
        Me.lciSetor.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSetor.Text = "Local do Pedido (Ex: Salão)"
        Me.lciSetor.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSetor.TextSize = New System.Drawing.Size(228, 13)
        '
        'lciInicio
        '
        Me.lciInicio.Control = Me.txtInicio
        Me.lciInicio.Location = New System.Drawing.Point(680, 0)
        Me.lciInicio.MaxSize = New System.Drawing.Size(154, 40)
        Me.lciInicio.MinSize = New System.Drawing.Size(154, 40)
        Me.lciInicio.Name = "lciInicio"
        Me.lciInicio.Size = New System.Drawing.Size(154, 40)
        Me.lciInicio.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciInicio.Text = "Intervalo Inicio"
        Me.lciInicio.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciInicio.TextSize = New System.Drawing.Size(228, 13)
        '
        'lciGrid
        '
        Me.lciGrid.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciGrid.AppearanceItemCaption.Options.UseFont = True
        Me.lciGrid.Control = Me.grdControlQrCode
        Me.lciGrid.Location = New System.Drawing.Point(0, 50)
        Me.lciGrid.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGrid.Name = "lciGrid"
        Me.lciGrid.Size = New System.Drawing.Size(988, 537)
        Me.lciGrid.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrid.Text = "Delete na lista: Exclui o item selecionado"
        Me.lciGrid.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrid.TextSize = New System.Drawing.Size(228, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 40)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(988, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFinal
        '
        Me.lciFinal.Control = Me.txtFinal
        Me.lciFinal.Location = New System.Drawing.Point(834, 0)
        Me.lciFinal.MaxSize = New System.Drawing.Size(154, 40)
        Me.lciFinal.MinSize = New System.Drawing.Size(154, 40)
        Me.lciFinal.Name = "lciFinal"
        Me.lciFinal.Size = New System.Drawing.Size(154, 40)
        Me.lciFinal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFinal.Text = "Final"
        Me.lciFinal.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFinal.TextSize = New System.Drawing.Size(228, 13)
        '
        'lciCardapio
        '
        Me.lciCardapio.Control = Me.cboCardapio
        Me.lciCardapio.Location = New System.Drawing.Point(476, 0)
        Me.lciCardapio.MaxSize = New System.Drawing.Size(204, 0)
        Me.lciCardapio.MinSize = New System.Drawing.Size(204, 24)
        Me.lciCardapio.Name = "lciCardapio"
        Me.lciCardapio.Size = New System.Drawing.Size(204, 40)
        Me.lciCardapio.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCardapio.Text = "Cardápio"
        Me.lciCardapio.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCardapio.TextSize = New System.Drawing.Size(228, 13)
        '
        'lciCboApp
        '
        Me.lciCboApp.Control = Me.cmbApps
        Me.lciCboApp.Location = New System.Drawing.Point(0, 0)
        Me.lciCboApp.Name = "lciCboApp"
        Me.lciCboApp.Size = New System.Drawing.Size(322, 40)
        Me.lciCboApp.Text = "App"
        Me.lciCboApp.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCboApp.TextSize = New System.Drawing.Size(228, 13)
        '
        'frm_evrafen_app_qrcode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Glow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_evrafen_app_qrcode"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gerador de QrCode"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.cmbApps.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCardapio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlQrCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewQrCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboLocalPedido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSetor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciInicio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFinal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCardapio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCboApp, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents grdControlQrCode As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewQrCode As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtInicio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboLocalPedido As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciSetor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciInicio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGrid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtFinal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciFinal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnLimpar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExcluirTodos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnGeraQrCode As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnFechar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnExportar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cboCardapio As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciCardapio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbApps As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciCboApp As DevExpress.XtraLayout.LayoutControlItem
End Class
