<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_abertura_caixa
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_abertura_caixa))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.pncTeclado = New DevExpress.XtraEditors.PanelControl()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.pnlTxtTroco = New System.Windows.Forms.Panel()
        Me.txtTroco = New DevExpress.XtraEditors.TextEdit()
        Me.pnlCboPeriodo = New System.Windows.Forms.Panel()
        Me.cboPeriodo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPeriodoAbertura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFundoDeCaixa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcBaseCabecalho = New DevExpress.XtraLayout.LayoutControl()
        Me.btnMenuElevado = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCabecalho = New DevExpress.XtraEditors.LabelControl()
        Me.btnFechar = New DevExpress.XtraEditors.SimpleButton()
        Me.lcGrpBaseCabecalho = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblCabecalho = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnMenuElevado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnCalculadora = New DevExpress.XtraEditors.SimpleButton()
        Me.btnContadorMoeda = New DevExpress.XtraEditors.SimpleButton()
        Me.btnZerarTerminal = New DevExpress.XtraEditors.SimpleButton()
        Me.btnZerarSenha = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGaveta = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGravar = New DevExpress.XtraEditors.SimpleButton()
        Me.lcGrpBaseRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnGaveta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnZerarSenha = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnZerarTerminal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnContadorMoeda = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnCalculadora = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnGravar = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.pncTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        Me.pnlTxtTroco.SuspendLayout()
        CType(Me.txtTroco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCboPeriodo.SuspendLayout()
        CType(Me.cboPeriodo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPeriodoAbertura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFundoDeCaixa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseCabecalho.SuspendLayout()
        CType(Me.lcGrpBaseCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnMenuElevado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcGrpBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnGaveta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnZerarSenha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnZerarTerminal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnContadorMoeda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnCalculadora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnGravar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pncTeclado
        '
        Me.pncTeclado.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.pncTeclado.Appearance.Options.UseBackColor = True
        Me.pncTeclado.Location = New System.Drawing.Point(232, 35)
        Me.pncTeclado.MaximumSize = New System.Drawing.Size(238, 224)
        Me.pncTeclado.MinimumSize = New System.Drawing.Size(238, 224)
        Me.pncTeclado.Name = "pncTeclado"
        Me.pncTeclado.Size = New System.Drawing.Size(238, 224)
        Me.pncTeclado.TabIndex = 8
        '
        'LayoutControl2
        '
        Me.LayoutControl2.AllowCustomization = False
        Me.LayoutControl2.Controls.Add(Me.pnlTxtTroco)
        Me.LayoutControl2.Controls.Add(Me.pnlCboPeriodo)
        Me.LayoutControl2.Controls.Add(Me.pncTeclado)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 80)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(719, 295, 650, 400)
        Me.LayoutControl2.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl2.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl2.Root = Me.LayoutControlGroup2
        Me.LayoutControl2.Size = New System.Drawing.Size(495, 291)
        Me.LayoutControl2.TabIndex = 7
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'pnlTxtTroco
        '
        Me.pnlTxtTroco.BackgroundImage = Global.GwVendas.My.Resources.Resources.fundoTextBase202
        Me.pnlTxtTroco.Controls.Add(Me.txtTroco)
        Me.pnlTxtTroco.Location = New System.Drawing.Point(32, 169)
        Me.pnlTxtTroco.MaximumSize = New System.Drawing.Size(0, 50)
        Me.pnlTxtTroco.MinimumSize = New System.Drawing.Size(0, 50)
        Me.pnlTxtTroco.Name = "pnlTxtTroco"
        Me.pnlTxtTroco.Size = New System.Drawing.Size(178, 50)
        Me.pnlTxtTroco.TabIndex = 11
        '
        'txtTroco
        '
        Me.txtTroco.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTroco.Location = New System.Drawing.Point(3, 5)
        Me.txtTroco.MaximumSize = New System.Drawing.Size(0, 40)
        Me.txtTroco.MinimumSize = New System.Drawing.Size(0, 40)
        Me.txtTroco.Name = "txtTroco"
        Me.txtTroco.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTroco.Properties.Appearance.Options.UseFont = True
        Me.txtTroco.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTroco.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTroco.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtTroco.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTroco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTroco.Size = New System.Drawing.Size(0, 40)
        Me.txtTroco.TabIndex = 1
        '
        'pnlCboPeriodo
        '
        Me.pnlCboPeriodo.BackgroundImage = Global.GwVendas.My.Resources.Resources.fundoTextBase202
        Me.pnlCboPeriodo.Controls.Add(Me.cboPeriodo)
        Me.pnlCboPeriodo.Location = New System.Drawing.Point(30, 77)
        Me.pnlCboPeriodo.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlCboPeriodo.MaximumSize = New System.Drawing.Size(0, 50)
        Me.pnlCboPeriodo.MinimumSize = New System.Drawing.Size(0, 50)
        Me.pnlCboPeriodo.Name = "pnlCboPeriodo"
        Me.pnlCboPeriodo.Size = New System.Drawing.Size(182, 50)
        Me.pnlCboPeriodo.TabIndex = 10
        '
        'cboPeriodo
        '
        Me.cboPeriodo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPeriodo.EnterMoveNextControl = True
        Me.cboPeriodo.Location = New System.Drawing.Point(5, 5)
        Me.cboPeriodo.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPeriodo.MaximumSize = New System.Drawing.Size(0, 40)
        Me.cboPeriodo.MinimumSize = New System.Drawing.Size(0, 40)
        Me.cboPeriodo.Name = "cboPeriodo"
        Me.cboPeriodo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPeriodo.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.cboPeriodo.Properties.Appearance.Options.UseFont = True
        Me.cboPeriodo.Properties.Appearance.Options.UseForeColor = True
        Me.cboPeriodo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.cboPeriodo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboPeriodo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboPeriodo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPeriodo.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboPeriodo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cboPeriodo.Properties.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.cboPeriodo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboPeriodo.Size = New System.Drawing.Size(0, 40)
        Me.cboPeriodo.TabIndex = 0
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.lciPeriodoAbertura, Me.lciFundoDeCaixa, Me.EmptySpaceItem1})
        Me.LayoutControlGroup2.Name = "Root"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(30, 10, 10, 10)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(495, 291)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.pncTeclado
        Me.LayoutControlItem4.Location = New System.Drawing.Point(182, 25)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(258, 244)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(20, 0, 0, 0)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(273, 246)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'lciPeriodoAbertura
        '
        Me.lciPeriodoAbertura.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciPeriodoAbertura.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciPeriodoAbertura.AppearanceItemCaption.Options.UseFont = True
        Me.lciPeriodoAbertura.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciPeriodoAbertura.Control = Me.pnlCboPeriodo
        Me.lciPeriodoAbertura.Location = New System.Drawing.Point(0, 25)
        Me.lciPeriodoAbertura.MaxSize = New System.Drawing.Size(0, 110)
        Me.lciPeriodoAbertura.MinSize = New System.Drawing.Size(134, 110)
        Me.lciPeriodoAbertura.Name = "lciPeriodoAbertura"
        Me.lciPeriodoAbertura.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 20, 0)
        Me.lciPeriodoAbertura.Size = New System.Drawing.Size(182, 110)
        Me.lciPeriodoAbertura.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPeriodoAbertura.Text = "Período de Abertura"
        Me.lciPeriodoAbertura.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPeriodoAbertura.TextSize = New System.Drawing.Size(139, 19)
        '
        'lciFundoDeCaixa
        '
        Me.lciFundoDeCaixa.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciFundoDeCaixa.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciFundoDeCaixa.AppearanceItemCaption.Options.UseFont = True
        Me.lciFundoDeCaixa.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciFundoDeCaixa.Control = Me.pnlTxtTroco
        Me.lciFundoDeCaixa.Location = New System.Drawing.Point(0, 135)
        Me.lciFundoDeCaixa.MaxSize = New System.Drawing.Size(0, 80)
        Me.lciFundoDeCaixa.MinSize = New System.Drawing.Size(1, 80)
        Me.lciFundoDeCaixa.Name = "lciFundoDeCaixa"
        Me.lciFundoDeCaixa.Size = New System.Drawing.Size(182, 136)
        Me.lciFundoDeCaixa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFundoDeCaixa.Text = "Fundo de Caixa"
        Me.lciFundoDeCaixa.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFundoDeCaixa.TextSize = New System.Drawing.Size(139, 19)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 25)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 25)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(455, 25)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcBaseCabecalho
        '
        Me.lcBaseCabecalho.AllowCustomization = False
        Me.lcBaseCabecalho.Controls.Add(Me.btnMenuElevado)
        Me.lcBaseCabecalho.Controls.Add(Me.lblCabecalho)
        Me.lcBaseCabecalho.Controls.Add(Me.btnFechar)
        Me.lcBaseCabecalho.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseCabecalho.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseCabecalho.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.Name = "lcBaseCabecalho"
        Me.lcBaseCabecalho.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseCabecalho.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseCabecalho.Root = Me.lcGrpBaseCabecalho
        Me.lcBaseCabecalho.Size = New System.Drawing.Size(495, 80)
        Me.lcBaseCabecalho.TabIndex = 8
        Me.lcBaseCabecalho.Text = "LayoutControl1"
        '
        'btnMenuElevado
        '
        Me.btnMenuElevado.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnMenuElevado.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMenuElevado.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.MenuPadrao32x32
        Me.btnMenuElevado.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnMenuElevado.Location = New System.Drawing.Point(0, 0)
        Me.btnMenuElevado.Name = "btnMenuElevado"
        Me.btnMenuElevado.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnMenuElevado.Size = New System.Drawing.Size(80, 80)
        Me.btnMenuElevado.TabIndex = 6
        '
        'lblCabecalho
        '
        Me.lblCabecalho.Appearance.BackColor = System.Drawing.Color.White
        Me.lblCabecalho.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCabecalho.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblCabecalho.Appearance.Options.UseBackColor = True
        Me.lblCabecalho.Appearance.Options.UseFont = True
        Me.lblCabecalho.Appearance.Options.UseForeColor = True
        Me.lblCabecalho.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCabecalho.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.TituloDesconto
        Me.lblCabecalho.Location = New System.Drawing.Point(78, 0)
        Me.lblCabecalho.Name = "lblCabecalho"
        Me.lblCabecalho.Size = New System.Drawing.Size(347, 80)
        Me.lblCabecalho.TabIndex = 5
        Me.lblCabecalho.Text = "   Abertura de Caixa"
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFechar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFechar.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.fecharForm40x40
        Me.btnFechar.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnFechar.Location = New System.Drawing.Point(425, 0)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnFechar.Size = New System.Drawing.Size(70, 80)
        Me.btnFechar.TabIndex = 4
        '
        'lcGrpBaseCabecalho
        '
        Me.lcGrpBaseCabecalho.AppearanceGroup.BackColor = System.Drawing.Color.White
        Me.lcGrpBaseCabecalho.AppearanceGroup.Options.UseBackColor = True
        Me.lcGrpBaseCabecalho.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseCabecalho.GroupBordersVisible = False
        Me.lcGrpBaseCabecalho.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnFechar, Me.lciLblCabecalho, Me.lciBtnMenuElevado})
        Me.lcGrpBaseCabecalho.Name = "lcGrpBaseCabecalho"
        Me.lcGrpBaseCabecalho.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcGrpBaseCabecalho.Size = New System.Drawing.Size(495, 80)
        Me.lcGrpBaseCabecalho.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.Location = New System.Drawing.Point(425, 0)
        Me.lciBtnFechar.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'lciLblCabecalho
        '
        Me.lciLblCabecalho.Control = Me.lblCabecalho
        Me.lciLblCabecalho.Location = New System.Drawing.Point(80, 0)
        Me.lciLblCabecalho.MinSize = New System.Drawing.Size(70, 17)
        Me.lciLblCabecalho.Name = "lciLblCabecalho"
        Me.lciLblCabecalho.Padding = New DevExpress.XtraLayout.Utils.Padding(-2, 0, 0, 0)
        Me.lciLblCabecalho.Size = New System.Drawing.Size(345, 80)
        Me.lciLblCabecalho.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLblCabecalho.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblCabecalho.TextVisible = False
        '
        'lciBtnMenuElevado
        '
        Me.lciBtnMenuElevado.Control = Me.btnMenuElevado
        Me.lciBtnMenuElevado.Location = New System.Drawing.Point(0, 0)
        Me.lciBtnMenuElevado.MaxSize = New System.Drawing.Size(80, 80)
        Me.lciBtnMenuElevado.MinSize = New System.Drawing.Size(80, 80)
        Me.lciBtnMenuElevado.Name = "lciBtnMenuElevado"
        Me.lciBtnMenuElevado.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnMenuElevado.Size = New System.Drawing.Size(80, 80)
        Me.lciBtnMenuElevado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnMenuElevado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnMenuElevado.TextVisible = False
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.Controls.Add(Me.btnCalculadora)
        Me.lcBaseRodape.Controls.Add(Me.btnContadorMoeda)
        Me.lcBaseRodape.Controls.Add(Me.btnZerarTerminal)
        Me.lcBaseRodape.Controls.Add(Me.btnZerarSenha)
        Me.lcBaseRodape.Controls.Add(Me.btnGaveta)
        Me.lcBaseRodape.Controls.Add(Me.btnGravar)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 371)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(598, 168, 650, 400)
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcGrpBaseRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(495, 80)
        Me.lcBaseRodape.TabIndex = 9
        Me.lcBaseRodape.Text = "LayoutControl3"
        '
        'btnCalculadora
        '
        Me.btnCalculadora.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalculadora.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnCalculadora.Appearance.Options.UseFont = True
        Me.btnCalculadora.Appearance.Options.UseForeColor = True
        Me.btnCalculadora.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnCalculadora.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCalculadora.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.CalculadoraPadrao32x32
        Me.btnCalculadora.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnCalculadora.Location = New System.Drawing.Point(408, 0)
        Me.btnCalculadora.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnCalculadora.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnCalculadora.Name = "btnCalculadora"
        Me.btnCalculadora.Size = New System.Drawing.Size(70, 80)
        Me.btnCalculadora.TabIndex = 9
        Me.btnCalculadora.Text = "Calculadora" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        '
        'btnContadorMoeda
        '
        Me.btnContadorMoeda.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContadorMoeda.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnContadorMoeda.Appearance.Options.UseFont = True
        Me.btnContadorMoeda.Appearance.Options.UseForeColor = True
        Me.btnContadorMoeda.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnContadorMoeda.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnContadorMoeda.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ContadorDemoedasPadrao32x32
        Me.btnContadorMoeda.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnContadorMoeda.Location = New System.Drawing.Point(323, 0)
        Me.btnContadorMoeda.Name = "btnContadorMoeda"
        Me.btnContadorMoeda.Size = New System.Drawing.Size(80, 80)
        Me.btnContadorMoeda.TabIndex = 8
        Me.btnContadorMoeda.Text = "Contar Moedas" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F11)"
        '
        'btnZerarTerminal
        '
        Me.btnZerarTerminal.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZerarTerminal.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnZerarTerminal.Appearance.Options.UseFont = True
        Me.btnZerarTerminal.Appearance.Options.UseForeColor = True
        Me.btnZerarTerminal.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnZerarTerminal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnZerarTerminal.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.MicroTerminalPadrao32x32
        Me.btnZerarTerminal.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnZerarTerminal.Location = New System.Drawing.Point(233, 0)
        Me.btnZerarTerminal.Name = "btnZerarTerminal"
        Me.btnZerarTerminal.Size = New System.Drawing.Size(80, 80)
        Me.btnZerarTerminal.TabIndex = 7
        Me.btnZerarTerminal.Text = "Zerar Terminal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        '
        'btnZerarSenha
        '
        Me.btnZerarSenha.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZerarSenha.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnZerarSenha.Appearance.Options.UseFont = True
        Me.btnZerarSenha.Appearance.Options.UseForeColor = True
        Me.btnZerarSenha.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnZerarSenha.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnZerarSenha.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ZerarSenhaBalcaoPadrao32x32
        Me.btnZerarSenha.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnZerarSenha.Location = New System.Drawing.Point(153, 0)
        Me.btnZerarSenha.Name = "btnZerarSenha"
        Me.btnZerarSenha.Size = New System.Drawing.Size(70, 80)
        Me.btnZerarSenha.TabIndex = 6
        Me.btnZerarSenha.Text = "Zerar Senha" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        '
        'btnGaveta
        '
        Me.btnGaveta.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGaveta.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnGaveta.Appearance.Options.UseFont = True
        Me.btnGaveta.Appearance.Options.UseForeColor = True
        Me.btnGaveta.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnGaveta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGaveta.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.CaixaPadrao32x32
        Me.btnGaveta.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnGaveta.Location = New System.Drawing.Point(93, 0)
        Me.btnGaveta.Name = "btnGaveta"
        Me.btnGaveta.Size = New System.Drawing.Size(50, 80)
        Me.btnGaveta.TabIndex = 5
        Me.btnGaveta.Text = "Gaveta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F2)"
        '
        'btnGravar
        '
        Me.btnGravar.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGravar.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnGravar.Appearance.Options.UseFont = True
        Me.btnGravar.Appearance.Options.UseForeColor = True
        Me.btnGravar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnGravar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGravar.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.finalizaPadrao32x32
        Me.btnGravar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnGravar.Location = New System.Drawing.Point(24, 0)
        Me.btnGravar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGravar.MaximumSize = New System.Drawing.Size(60, 80)
        Me.btnGravar.MinimumSize = New System.Drawing.Size(60, 80)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.Size = New System.Drawing.Size(60, 80)
        Me.btnGravar.TabIndex = 4
        Me.btnGravar.Text = "Abrir Caixa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        '
        'lcGrpBaseRodape
        '
        Me.lcGrpBaseRodape.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcGrpBaseRodape.AppearanceGroup.Options.UseBackColor = True
        Me.lcGrpBaseRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseRodape.GroupBordersVisible = False
        Me.lcGrpBaseRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnGaveta, Me.lciBtnZerarSenha, Me.lciBtnZerarTerminal, Me.lciBtnContadorMoeda, Me.lciBtnCalculadora, Me.lciBtnGravar})
        Me.lcGrpBaseRodape.Name = "Root"
        Me.lcGrpBaseRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcGrpBaseRodape.Size = New System.Drawing.Size(495, 80)
        Me.lcGrpBaseRodape.TextVisible = False
        '
        'lciBtnGaveta
        '
        Me.lciBtnGaveta.Control = Me.btnGaveta
        Me.lciBtnGaveta.Location = New System.Drawing.Point(88, 0)
        Me.lciBtnGaveta.MaxSize = New System.Drawing.Size(60, 80)
        Me.lciBtnGaveta.MinSize = New System.Drawing.Size(60, 80)
        Me.lciBtnGaveta.Name = "lciBtnGaveta"
        Me.lciBtnGaveta.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 0, 0)
        Me.lciBtnGaveta.Size = New System.Drawing.Size(60, 80)
        Me.lciBtnGaveta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnGaveta.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnGaveta.TextVisible = False
        '
        'lciBtnZerarSenha
        '
        Me.lciBtnZerarSenha.Control = Me.btnZerarSenha
        Me.lciBtnZerarSenha.Location = New System.Drawing.Point(148, 0)
        Me.lciBtnZerarSenha.MaxSize = New System.Drawing.Size(80, 80)
        Me.lciBtnZerarSenha.MinSize = New System.Drawing.Size(80, 80)
        Me.lciBtnZerarSenha.Name = "lciBtnZerarSenha"
        Me.lciBtnZerarSenha.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 0, 0)
        Me.lciBtnZerarSenha.Size = New System.Drawing.Size(80, 80)
        Me.lciBtnZerarSenha.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnZerarSenha.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnZerarSenha.TextVisible = False
        '
        'lciBtnZerarTerminal
        '
        Me.lciBtnZerarTerminal.Control = Me.btnZerarTerminal
        Me.lciBtnZerarTerminal.Location = New System.Drawing.Point(228, 0)
        Me.lciBtnZerarTerminal.MaxSize = New System.Drawing.Size(90, 80)
        Me.lciBtnZerarTerminal.MinSize = New System.Drawing.Size(90, 80)
        Me.lciBtnZerarTerminal.Name = "lciBtnZerarTerminal"
        Me.lciBtnZerarTerminal.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 0, 0)
        Me.lciBtnZerarTerminal.Size = New System.Drawing.Size(90, 80)
        Me.lciBtnZerarTerminal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnZerarTerminal.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnZerarTerminal.TextVisible = False
        '
        'lciBtnContadorMoeda
        '
        Me.lciBtnContadorMoeda.Control = Me.btnContadorMoeda
        Me.lciBtnContadorMoeda.Location = New System.Drawing.Point(318, 0)
        Me.lciBtnContadorMoeda.MaxSize = New System.Drawing.Size(90, 80)
        Me.lciBtnContadorMoeda.MinSize = New System.Drawing.Size(90, 80)
        Me.lciBtnContadorMoeda.Name = "lciBtnContadorMoeda"
        Me.lciBtnContadorMoeda.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 0, 0)
        Me.lciBtnContadorMoeda.Size = New System.Drawing.Size(90, 80)
        Me.lciBtnContadorMoeda.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnContadorMoeda.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnContadorMoeda.TextVisible = False
        '
        'lciBtnCalculadora
        '
        Me.lciBtnCalculadora.Control = Me.btnCalculadora
        Me.lciBtnCalculadora.Location = New System.Drawing.Point(408, 0)
        Me.lciBtnCalculadora.MaxSize = New System.Drawing.Size(0, 80)
        Me.lciBtnCalculadora.MinSize = New System.Drawing.Size(1, 80)
        Me.lciBtnCalculadora.Name = "lciBtnCalculadora"
        Me.lciBtnCalculadora.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnCalculadora.Size = New System.Drawing.Size(87, 80)
        Me.lciBtnCalculadora.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnCalculadora.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnCalculadora.TextVisible = False
        '
        'lciBtnGravar
        '
        Me.lciBtnGravar.Control = Me.btnGravar
        Me.lciBtnGravar.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.lciBtnGravar.FillControlToClientArea = False
        Me.lciBtnGravar.Location = New System.Drawing.Point(0, 0)
        Me.lciBtnGravar.MaxSize = New System.Drawing.Size(0, 80)
        Me.lciBtnGravar.MinSize = New System.Drawing.Size(1, 80)
        Me.lciBtnGravar.Name = "lciBtnGravar"
        Me.lciBtnGravar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, -30, 0, 0)
        Me.lciBtnGravar.Size = New System.Drawing.Size(88, 80)
        Me.lciBtnGravar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnGravar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnGravar.TextVisible = False
        '
        'frm_abertura_caixa
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(495, 451)
        Me.ControlBox = False
        Me.Controls.Add(Me.LayoutControl2)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.Controls.Add(Me.lcBaseCabecalho)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_abertura_caixa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Abertura de Caixa"
        CType(Me.pncTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        Me.pnlTxtTroco.ResumeLayout(False)
        CType(Me.txtTroco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCboPeriodo.ResumeLayout(False)
        CType(Me.cboPeriodo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPeriodoAbertura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFundoDeCaixa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseCabecalho.ResumeLayout(False)
        CType(Me.lcGrpBaseCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnMenuElevado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcGrpBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnGaveta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnZerarSenha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnZerarTerminal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnContadorMoeda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnCalculadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnGravar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents cboPeriodo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtTroco As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pncTeclado As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseCabecalho As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBaseCabecalho As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBaseRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnFechar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblCabecalho As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciLblCabecalho As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pnlCboPeriodo As Panel
    Friend WithEvents lciPeriodoAbertura As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pnlTxtTroco As Panel
    Friend WithEvents lciFundoDeCaixa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnGravar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnGravar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnZerarTerminal As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnZerarSenha As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGaveta As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnGaveta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnZerarSenha As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnZerarTerminal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnContadorMoeda As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnContadorMoeda As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnCalculadora As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnCalculadora As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnMenuElevado As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnMenuElevado As DevExpress.XtraLayout.LayoutControlItem
End Class
