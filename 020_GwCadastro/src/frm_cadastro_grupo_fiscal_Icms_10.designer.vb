<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cadastro_grupo_fiscal_Icms_10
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_grupo_fiscal_Icms_10))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.pnlBaseDeCalculo = New DevExpress.XtraEditors.PanelControl()
        Me.txtPercentualBasecalculo = New DevExpress.XtraEditors.TextEdit()
        Me.txtAliquotaImpostoIcmsSt = New DevExpress.XtraEditors.TextEdit()
        Me.txtValorAdicionadoIcmsSt = New DevExpress.XtraEditors.TextEdit()
        Me.txtFundoCombatePobrezaRetido = New DevExpress.XtraEditors.TextEdit()
        Me.txtFundoCombatePobreza = New DevExpress.XtraEditors.TextEdit()
        Me.cmbNaturezaOperacao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfopFora = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfopDentro = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtAliquotaImposto = New DevExpress.XtraEditors.TextEdit()
        Me.lcGrpBaseIcms = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciAliquotaImposto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciCfopDentro = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCfopFora = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNaturezaOperacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFunCombatePobreza = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFundoCombatePobrezaSt = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciValorAdicionadoIcmsSt = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAliquotaImpostoIcmsSt = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPercentualBaseCalculo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPnlBaseCalculo = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.pnlBaseDeCalculo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercentualBasecalculo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAliquotaImpostoIcmsSt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorAdicionadoIcmsSt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFundoCombatePobrezaRetido.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFundoCombatePobreza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNaturezaOperacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfopFora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfopDentro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAliquotaImposto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseIcms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAliquotaImposto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCfopDentro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCfopFora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNaturezaOperacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFunCombatePobreza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFundoCombatePobrezaSt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciValorAdicionadoIcmsSt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAliquotaImpostoIcmsSt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPercentualBaseCalculo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPnlBaseCalculo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.pnlBaseDeCalculo)
        Me.lcBase.Controls.Add(Me.txtPercentualBasecalculo)
        Me.lcBase.Controls.Add(Me.txtAliquotaImpostoIcmsSt)
        Me.lcBase.Controls.Add(Me.txtValorAdicionadoIcmsSt)
        Me.lcBase.Controls.Add(Me.txtFundoCombatePobrezaRetido)
        Me.lcBase.Controls.Add(Me.txtFundoCombatePobreza)
        Me.lcBase.Controls.Add(Me.cmbNaturezaOperacao)
        Me.lcBase.Controls.Add(Me.cmbCfopFora)
        Me.lcBase.Controls.Add(Me.cmbCfopDentro)
        Me.lcBase.Controls.Add(Me.txtAliquotaImposto)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 0)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrpBaseIcms
        Me.lcBase.Size = New System.Drawing.Size(800, 250)
        Me.lcBase.TabIndex = 0
        Me.lcBase.Text = "LayoutControl1"
        '
        'pnlBaseDeCalculo
        '
        Me.pnlBaseDeCalculo.Appearance.BackColor = System.Drawing.Color.White
        Me.pnlBaseDeCalculo.Appearance.Options.UseBackColor = True
        Me.pnlBaseDeCalculo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBaseDeCalculo.Location = New System.Drawing.Point(568, 12)
        Me.pnlBaseDeCalculo.Name = "pnlBaseDeCalculo"
        Me.pnlBaseDeCalculo.Size = New System.Drawing.Size(220, 220)
        Me.pnlBaseDeCalculo.TabIndex = 13
        '
        'txtPercentualBasecalculo
        '
        Me.txtPercentualBasecalculo.Location = New System.Drawing.Point(194, 108)
        Me.txtPercentualBasecalculo.Name = "txtPercentualBasecalculo"
        Me.txtPercentualBasecalculo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPercentualBasecalculo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPercentualBasecalculo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPercentualBasecalculo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPercentualBasecalculo.Properties.MaxLength = 5
        Me.txtPercentualBasecalculo.Size = New System.Drawing.Size(195, 20)
        Me.txtPercentualBasecalculo.TabIndex = 7
        '
        'txtAliquotaImpostoIcmsSt
        '
        Me.txtAliquotaImpostoIcmsSt.Location = New System.Drawing.Point(393, 108)
        Me.txtAliquotaImpostoIcmsSt.Name = "txtAliquotaImpostoIcmsSt"
        Me.txtAliquotaImpostoIcmsSt.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAliquotaImpostoIcmsSt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAliquotaImpostoIcmsSt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAliquotaImpostoIcmsSt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAliquotaImpostoIcmsSt.Properties.MaxLength = 5
        Me.txtAliquotaImpostoIcmsSt.Size = New System.Drawing.Size(171, 20)
        Me.txtAliquotaImpostoIcmsSt.TabIndex = 8
        '
        'txtValorAdicionadoIcmsSt
        '
        Me.txtValorAdicionadoIcmsSt.Location = New System.Drawing.Point(12, 108)
        Me.txtValorAdicionadoIcmsSt.Name = "txtValorAdicionadoIcmsSt"
        Me.txtValorAdicionadoIcmsSt.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorAdicionadoIcmsSt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorAdicionadoIcmsSt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValorAdicionadoIcmsSt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValorAdicionadoIcmsSt.Properties.MaxLength = 5
        Me.txtValorAdicionadoIcmsSt.Size = New System.Drawing.Size(178, 20)
        Me.txtValorAdicionadoIcmsSt.TabIndex = 6
        '
        'txtFundoCombatePobrezaRetido
        '
        Me.txtFundoCombatePobrezaRetido.Location = New System.Drawing.Point(464, 68)
        Me.txtFundoCombatePobrezaRetido.Name = "txtFundoCombatePobrezaRetido"
        Me.txtFundoCombatePobrezaRetido.Properties.Appearance.Options.UseTextOptions = True
        Me.txtFundoCombatePobrezaRetido.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtFundoCombatePobrezaRetido.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFundoCombatePobrezaRetido.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtFundoCombatePobrezaRetido.Properties.MaxLength = 5
        Me.txtFundoCombatePobrezaRetido.Size = New System.Drawing.Size(100, 20)
        Me.txtFundoCombatePobrezaRetido.TabIndex = 5
        '
        'txtFundoCombatePobreza
        '
        Me.txtFundoCombatePobreza.Location = New System.Drawing.Point(300, 68)
        Me.txtFundoCombatePobreza.Name = "txtFundoCombatePobreza"
        Me.txtFundoCombatePobreza.Properties.Appearance.Options.UseTextOptions = True
        Me.txtFundoCombatePobreza.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtFundoCombatePobreza.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFundoCombatePobreza.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtFundoCombatePobreza.Properties.MaxLength = 5
        Me.txtFundoCombatePobreza.Size = New System.Drawing.Size(160, 20)
        Me.txtFundoCombatePobreza.TabIndex = 4
        '
        'cmbNaturezaOperacao
        '
        Me.cmbNaturezaOperacao.Location = New System.Drawing.Point(12, 68)
        Me.cmbNaturezaOperacao.Name = "cmbNaturezaOperacao"
        Me.cmbNaturezaOperacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbNaturezaOperacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbNaturezaOperacao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbNaturezaOperacao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbNaturezaOperacao.Size = New System.Drawing.Size(284, 20)
        Me.cmbNaturezaOperacao.TabIndex = 3
        '
        'cmbCfopFora
        '
        Me.cmbCfopFora.Location = New System.Drawing.Point(464, 28)
        Me.cmbCfopFora.Name = "cmbCfopFora"
        Me.cmbCfopFora.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbCfopFora.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCfopFora.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCfopFora.Size = New System.Drawing.Size(100, 20)
        Me.cmbCfopFora.TabIndex = 2
        '
        'cmbCfopDentro
        '
        Me.cmbCfopDentro.Location = New System.Drawing.Point(360, 28)
        Me.cmbCfopDentro.Name = "cmbCfopDentro"
        Me.cmbCfopDentro.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbCfopDentro.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCfopDentro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCfopDentro.Size = New System.Drawing.Size(100, 20)
        Me.cmbCfopDentro.TabIndex = 1
        '
        'txtAliquotaImposto
        '
        Me.txtAliquotaImposto.Location = New System.Drawing.Point(12, 28)
        Me.txtAliquotaImposto.Name = "txtAliquotaImposto"
        Me.txtAliquotaImposto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAliquotaImposto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAliquotaImposto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAliquotaImposto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAliquotaImposto.Properties.MaxLength = 5
        Me.txtAliquotaImposto.Size = New System.Drawing.Size(344, 20)
        Me.txtAliquotaImposto.TabIndex = 0
        '
        'lcGrpBaseIcms
        '
        Me.lcGrpBaseIcms.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseIcms.GroupBordersVisible = False
        Me.lcGrpBaseIcms.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciAliquotaImposto, Me.EmptySpaceItem1, Me.lciCfopDentro, Me.lciCfopFora, Me.lciNaturezaOperacao, Me.lciFunCombatePobreza, Me.lciFundoCombatePobrezaSt, Me.lciValorAdicionadoIcmsSt, Me.lciAliquotaImpostoIcmsSt, Me.lciPercentualBaseCalculo, Me.lciPnlBaseCalculo})
        Me.lcGrpBaseIcms.Name = "lcGrpBaseIcms"
        Me.lcGrpBaseIcms.Size = New System.Drawing.Size(800, 250)
        Me.lcGrpBaseIcms.TextVisible = False
        '
        'lciAliquotaImposto
        '
        Me.lciAliquotaImposto.Control = Me.txtAliquotaImposto
        Me.lciAliquotaImposto.Location = New System.Drawing.Point(0, 0)
        Me.lciAliquotaImposto.MinSize = New System.Drawing.Size(175, 40)
        Me.lciAliquotaImposto.Name = "lciAliquotaImposto"
        Me.lciAliquotaImposto.Size = New System.Drawing.Size(348, 40)
        Me.lciAliquotaImposto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciAliquotaImposto.Text = "Alíquota Imposto"
        Me.lciAliquotaImposto.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciAliquotaImposto.TextSize = New System.Drawing.Size(186, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(556, 110)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciCfopDentro
        '
        Me.lciCfopDentro.Control = Me.cmbCfopDentro
        Me.lciCfopDentro.Location = New System.Drawing.Point(348, 0)
        Me.lciCfopDentro.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciCfopDentro.MinSize = New System.Drawing.Size(104, 40)
        Me.lciCfopDentro.Name = "lciCfopDentro"
        Me.lciCfopDentro.Size = New System.Drawing.Size(104, 40)
        Me.lciCfopDentro.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCfopDentro.Text = "CFOP dentro estado"
        Me.lciCfopDentro.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCfopDentro.TextSize = New System.Drawing.Size(186, 13)
        '
        'lciCfopFora
        '
        Me.lciCfopFora.Control = Me.cmbCfopFora
        Me.lciCfopFora.Location = New System.Drawing.Point(452, 0)
        Me.lciCfopFora.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciCfopFora.MinSize = New System.Drawing.Size(104, 40)
        Me.lciCfopFora.Name = "lciCfopFora"
        Me.lciCfopFora.Size = New System.Drawing.Size(104, 40)
        Me.lciCfopFora.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCfopFora.Text = "CFOP fora estado"
        Me.lciCfopFora.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCfopFora.TextSize = New System.Drawing.Size(186, 13)
        '
        'lciNaturezaOperacao
        '
        Me.lciNaturezaOperacao.Control = Me.cmbNaturezaOperacao
        Me.lciNaturezaOperacao.Location = New System.Drawing.Point(0, 40)
        Me.lciNaturezaOperacao.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciNaturezaOperacao.MinSize = New System.Drawing.Size(1, 40)
        Me.lciNaturezaOperacao.Name = "lciNaturezaOperacao"
        Me.lciNaturezaOperacao.Size = New System.Drawing.Size(288, 40)
        Me.lciNaturezaOperacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNaturezaOperacao.Text = "Natureza da operação"
        Me.lciNaturezaOperacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNaturezaOperacao.TextSize = New System.Drawing.Size(186, 13)
        '
        'lciFunCombatePobreza
        '
        Me.lciFunCombatePobreza.Control = Me.txtFundoCombatePobreza
        Me.lciFunCombatePobreza.Location = New System.Drawing.Point(288, 40)
        Me.lciFunCombatePobreza.MaxSize = New System.Drawing.Size(164, 40)
        Me.lciFunCombatePobreza.MinSize = New System.Drawing.Size(164, 40)
        Me.lciFunCombatePobreza.Name = "lciFunCombatePobreza"
        Me.lciFunCombatePobreza.Size = New System.Drawing.Size(164, 40)
        Me.lciFunCombatePobreza.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFunCombatePobreza.Text = "% Fundo de combate à pobreza"
        Me.lciFunCombatePobreza.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFunCombatePobreza.TextSize = New System.Drawing.Size(186, 13)
        '
        'lciFundoCombatePobrezaSt
        '
        Me.lciFundoCombatePobrezaSt.Control = Me.txtFundoCombatePobrezaRetido
        Me.lciFundoCombatePobrezaSt.Location = New System.Drawing.Point(452, 40)
        Me.lciFundoCombatePobrezaSt.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciFundoCombatePobrezaSt.MinSize = New System.Drawing.Size(104, 40)
        Me.lciFundoCombatePobrezaSt.Name = "lciFundoCombatePobrezaSt"
        Me.lciFundoCombatePobrezaSt.Size = New System.Drawing.Size(104, 40)
        Me.lciFundoCombatePobrezaSt.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFundoCombatePobrezaSt.Text = "% FCP Retido ST"
        Me.lciFundoCombatePobrezaSt.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFundoCombatePobrezaSt.TextSize = New System.Drawing.Size(186, 13)
        '
        'lciValorAdicionadoIcmsSt
        '
        Me.lciValorAdicionadoIcmsSt.Control = Me.txtValorAdicionadoIcmsSt
        Me.lciValorAdicionadoIcmsSt.Location = New System.Drawing.Point(0, 80)
        Me.lciValorAdicionadoIcmsSt.MinSize = New System.Drawing.Size(175, 40)
        Me.lciValorAdicionadoIcmsSt.Name = "lciValorAdicionadoIcmsSt"
        Me.lciValorAdicionadoIcmsSt.Size = New System.Drawing.Size(182, 40)
        Me.lciValorAdicionadoIcmsSt.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciValorAdicionadoIcmsSt.Text = "Valor adicionado do ICMS ST"
        Me.lciValorAdicionadoIcmsSt.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciValorAdicionadoIcmsSt.TextSize = New System.Drawing.Size(186, 13)
        '
        'lciAliquotaImpostoIcmsSt
        '
        Me.lciAliquotaImpostoIcmsSt.Control = Me.txtAliquotaImpostoIcmsSt
        Me.lciAliquotaImpostoIcmsSt.Location = New System.Drawing.Point(381, 80)
        Me.lciAliquotaImpostoIcmsSt.MinSize = New System.Drawing.Size(175, 40)
        Me.lciAliquotaImpostoIcmsSt.Name = "lciAliquotaImpostoIcmsSt"
        Me.lciAliquotaImpostoIcmsSt.Size = New System.Drawing.Size(175, 40)
        Me.lciAliquotaImpostoIcmsSt.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciAliquotaImpostoIcmsSt.Text = "Alíquota Imposto do ICMS ST"
        Me.lciAliquotaImpostoIcmsSt.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciAliquotaImpostoIcmsSt.TextSize = New System.Drawing.Size(186, 13)
        '
        'lciPercentualBaseCalculo
        '
        Me.lciPercentualBaseCalculo.Control = Me.txtPercentualBasecalculo
        Me.lciPercentualBaseCalculo.Location = New System.Drawing.Point(182, 80)
        Me.lciPercentualBaseCalculo.MinSize = New System.Drawing.Size(175, 40)
        Me.lciPercentualBaseCalculo.Name = "lciPercentualBaseCalculo"
        Me.lciPercentualBaseCalculo.Size = New System.Drawing.Size(199, 40)
        Me.lciPercentualBaseCalculo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPercentualBaseCalculo.Text = "Percentual redução Base de Cálculo ST"
        Me.lciPercentualBaseCalculo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPercentualBaseCalculo.TextSize = New System.Drawing.Size(186, 13)
        '
        'lciPnlBaseCalculo
        '
        Me.lciPnlBaseCalculo.Control = Me.pnlBaseDeCalculo
        Me.lciPnlBaseCalculo.Location = New System.Drawing.Point(556, 0)
        Me.lciPnlBaseCalculo.MaxSize = New System.Drawing.Size(224, 224)
        Me.lciPnlBaseCalculo.MinSize = New System.Drawing.Size(224, 224)
        Me.lciPnlBaseCalculo.Name = "lciPnlBaseCalculo"
        Me.lciPnlBaseCalculo.Size = New System.Drawing.Size(224, 230)
        Me.lciPnlBaseCalculo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPnlBaseCalculo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPnlBaseCalculo.TextVisible = False
        '
        'frm_cadastro_grupo_fiscal_Icms_10
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 250)
        Me.Controls.Add(Me.lcBase)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_cadastro_grupo_fiscal_Icms_10"
        Me.ShowInTaskbar = False
        Me.Text = "Grupo ICMS 10"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.pnlBaseDeCalculo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercentualBasecalculo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAliquotaImpostoIcmsSt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorAdicionadoIcmsSt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFundoCombatePobrezaRetido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFundoCombatePobreza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNaturezaOperacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCfopFora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCfopDentro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAliquotaImposto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBaseIcms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAliquotaImposto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCfopDentro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCfopFora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNaturezaOperacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFunCombatePobreza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFundoCombatePobrezaSt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciValorAdicionadoIcmsSt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAliquotaImpostoIcmsSt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPercentualBaseCalculo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPnlBaseCalculo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBaseIcms As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtPercentualBasecalculo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAliquotaImpostoIcmsSt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtValorAdicionadoIcmsSt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFundoCombatePobrezaRetido As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFundoCombatePobreza As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbNaturezaOperacao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCfopFora As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCfopDentro As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtAliquotaImposto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciAliquotaImposto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciCfopDentro As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCfopFora As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciNaturezaOperacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFunCombatePobreza As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFundoCombatePobrezaSt As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciValorAdicionadoIcmsSt As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciAliquotaImpostoIcmsSt As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPercentualBaseCalculo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pnlBaseDeCalculo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lciPnlBaseCalculo As DevExpress.XtraLayout.LayoutControlItem
End Class
