<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_cadastro_grupo_fiscal_Icms_70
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_grupo_fiscal_Icms_70))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.TaskbarAssistant1 = New DevExpress.Utils.Taskbar.TaskbarAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.memMensagemObrigatoria = New DevExpress.XtraEditors.MemoEdit()
        Me.pnlBaseCalculo = New DevExpress.XtraEditors.PanelControl()
        Me.txtAliquotaImpostoIcmsSt = New DevExpress.XtraEditors.TextEdit()
        Me.txtReducaoBaseCalculoSt = New DevExpress.XtraEditors.TextEdit()
        Me.txtValorAdicionadoIcmsSt = New DevExpress.XtraEditors.TextEdit()
        Me.txtFcpRetidoSt = New DevExpress.XtraEditors.TextEdit()
        Me.txtFundoCombatePobreza = New DevExpress.XtraEditors.TextEdit()
        Me.cmbNaturezaOperacao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbMotivoDesoneracao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfopFora = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfopDentro = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtReducaoBaseCalculo = New DevExpress.XtraEditors.TextEdit()
        Me.txtAliquotaImposto = New DevExpress.XtraEditors.TextEdit()
        Me.lcGrpBaseIcms = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciAliquotaImposto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPercentualReducaoBaseCalculo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCfopDentro = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCfopFora = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNaturezaOperacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcifundoCombatePobreza = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMotivoDesoneracaoIcms = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFundoCombatePobresaRetido = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciValorAdicionadoIcmsSt = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPercentualReducaoBaseSt = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAliquotaImpostoIcmsSt = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPnl = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMensagemObrigatoria = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.memMensagemObrigatoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBaseCalculo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAliquotaImpostoIcmsSt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReducaoBaseCalculoSt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorAdicionadoIcmsSt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFcpRetidoSt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFundoCombatePobreza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNaturezaOperacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMotivoDesoneracao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfopFora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfopDentro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReducaoBaseCalculo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAliquotaImposto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseIcms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAliquotaImposto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPercentualReducaoBaseCalculo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCfopDentro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCfopFora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNaturezaOperacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcifundoCombatePobreza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMotivoDesoneracaoIcms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFundoCombatePobresaRetido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciValorAdicionadoIcmsSt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPercentualReducaoBaseSt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAliquotaImpostoIcmsSt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPnl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMensagemObrigatoria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TaskbarAssistant1
        '
        Me.TaskbarAssistant1.ParentControl = Me
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.memMensagemObrigatoria)
        Me.lcBase.Controls.Add(Me.pnlBaseCalculo)
        Me.lcBase.Controls.Add(Me.txtAliquotaImpostoIcmsSt)
        Me.lcBase.Controls.Add(Me.txtReducaoBaseCalculoSt)
        Me.lcBase.Controls.Add(Me.txtValorAdicionadoIcmsSt)
        Me.lcBase.Controls.Add(Me.txtFcpRetidoSt)
        Me.lcBase.Controls.Add(Me.txtFundoCombatePobreza)
        Me.lcBase.Controls.Add(Me.cmbNaturezaOperacao)
        Me.lcBase.Controls.Add(Me.cmbMotivoDesoneracao)
        Me.lcBase.Controls.Add(Me.cmbCfopFora)
        Me.lcBase.Controls.Add(Me.cmbCfopDentro)
        Me.lcBase.Controls.Add(Me.txtReducaoBaseCalculo)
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
        'memMensagemObrigatoria
        '
        Me.memMensagemObrigatoria.Location = New System.Drawing.Point(12, 148)
        Me.memMensagemObrigatoria.Name = "memMensagemObrigatoria"
        Me.memMensagemObrigatoria.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.memMensagemObrigatoria.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.memMensagemObrigatoria.Properties.MaxLength = 500
        Me.memMensagemObrigatoria.Size = New System.Drawing.Size(550, 90)
        Me.memMensagemObrigatoria.TabIndex = 11
        '
        'pnlBaseCalculo
        '
        Me.pnlBaseCalculo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBaseCalculo.Location = New System.Drawing.Point(566, 12)
        Me.pnlBaseCalculo.Name = "pnlBaseCalculo"
        Me.pnlBaseCalculo.Size = New System.Drawing.Size(220, 220)
        Me.pnlBaseCalculo.TabIndex = 11
        '
        'txtAliquotaImpostoIcmsSt
        '
        Me.txtAliquotaImpostoIcmsSt.Location = New System.Drawing.Point(404, 108)
        Me.txtAliquotaImpostoIcmsSt.Name = "txtAliquotaImpostoIcmsSt"
        Me.txtAliquotaImpostoIcmsSt.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAliquotaImpostoIcmsSt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAliquotaImpostoIcmsSt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAliquotaImpostoIcmsSt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAliquotaImpostoIcmsSt.Properties.MaxLength = 5
        Me.txtAliquotaImpostoIcmsSt.Size = New System.Drawing.Size(158, 20)
        Me.txtAliquotaImpostoIcmsSt.TabIndex = 10
        '
        'txtReducaoBaseCalculoSt
        '
        Me.txtReducaoBaseCalculoSt.Location = New System.Drawing.Point(167, 108)
        Me.txtReducaoBaseCalculoSt.Name = "txtReducaoBaseCalculoSt"
        Me.txtReducaoBaseCalculoSt.Properties.Appearance.Options.UseTextOptions = True
        Me.txtReducaoBaseCalculoSt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtReducaoBaseCalculoSt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtReducaoBaseCalculoSt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtReducaoBaseCalculoSt.Properties.MaxLength = 5
        Me.txtReducaoBaseCalculoSt.Size = New System.Drawing.Size(233, 20)
        Me.txtReducaoBaseCalculoSt.TabIndex = 9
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
        Me.txtValorAdicionadoIcmsSt.Size = New System.Drawing.Size(151, 20)
        Me.txtValorAdicionadoIcmsSt.TabIndex = 8
        '
        'txtFcpRetidoSt
        '
        Me.txtFcpRetidoSt.Location = New System.Drawing.Point(450, 68)
        Me.txtFcpRetidoSt.Name = "txtFcpRetidoSt"
        Me.txtFcpRetidoSt.Properties.Appearance.Options.UseTextOptions = True
        Me.txtFcpRetidoSt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtFcpRetidoSt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFcpRetidoSt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtFcpRetidoSt.Properties.MaxLength = 5
        Me.txtFcpRetidoSt.Size = New System.Drawing.Size(112, 20)
        Me.txtFcpRetidoSt.TabIndex = 7
        '
        'txtFundoCombatePobreza
        '
        Me.txtFundoCombatePobreza.Location = New System.Drawing.Point(286, 68)
        Me.txtFundoCombatePobreza.Name = "txtFundoCombatePobreza"
        Me.txtFundoCombatePobreza.Properties.Appearance.Options.UseTextOptions = True
        Me.txtFundoCombatePobreza.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtFundoCombatePobreza.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFundoCombatePobreza.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtFundoCombatePobreza.Properties.MaxLength = 5
        Me.txtFundoCombatePobreza.Size = New System.Drawing.Size(160, 20)
        Me.txtFundoCombatePobreza.TabIndex = 6
        '
        'cmbNaturezaOperacao
        '
        Me.cmbNaturezaOperacao.Location = New System.Drawing.Point(157, 68)
        Me.cmbNaturezaOperacao.Name = "cmbNaturezaOperacao"
        Me.cmbNaturezaOperacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbNaturezaOperacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbNaturezaOperacao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbNaturezaOperacao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbNaturezaOperacao.Size = New System.Drawing.Size(125, 20)
        Me.cmbNaturezaOperacao.TabIndex = 5
        '
        'cmbMotivoDesoneracao
        '
        Me.cmbMotivoDesoneracao.Location = New System.Drawing.Point(12, 68)
        Me.cmbMotivoDesoneracao.Name = "cmbMotivoDesoneracao"
        Me.cmbMotivoDesoneracao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbMotivoDesoneracao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbMotivoDesoneracao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMotivoDesoneracao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbMotivoDesoneracao.Size = New System.Drawing.Size(141, 20)
        Me.cmbMotivoDesoneracao.TabIndex = 4
        '
        'cmbCfopFora
        '
        Me.cmbCfopFora.Location = New System.Drawing.Point(462, 28)
        Me.cmbCfopFora.Name = "cmbCfopFora"
        Me.cmbCfopFora.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbCfopFora.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCfopFora.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCfopFora.Size = New System.Drawing.Size(100, 20)
        Me.cmbCfopFora.TabIndex = 3
        '
        'cmbCfopDentro
        '
        Me.cmbCfopDentro.Location = New System.Drawing.Point(358, 28)
        Me.cmbCfopDentro.Name = "cmbCfopDentro"
        Me.cmbCfopDentro.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbCfopDentro.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCfopDentro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCfopDentro.Size = New System.Drawing.Size(100, 20)
        Me.cmbCfopDentro.TabIndex = 2
        '
        'txtReducaoBaseCalculo
        '
        Me.txtReducaoBaseCalculo.Location = New System.Drawing.Point(174, 28)
        Me.txtReducaoBaseCalculo.Name = "txtReducaoBaseCalculo"
        Me.txtReducaoBaseCalculo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtReducaoBaseCalculo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtReducaoBaseCalculo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtReducaoBaseCalculo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtReducaoBaseCalculo.Properties.MaxLength = 5
        Me.txtReducaoBaseCalculo.Size = New System.Drawing.Size(180, 20)
        Me.txtReducaoBaseCalculo.TabIndex = 1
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
        Me.txtAliquotaImposto.Size = New System.Drawing.Size(158, 20)
        Me.txtAliquotaImposto.TabIndex = 0
        '
        'lcGrpBaseIcms
        '
        Me.lcGrpBaseIcms.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseIcms.GroupBordersVisible = False
        Me.lcGrpBaseIcms.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciAliquotaImposto, Me.lciPercentualReducaoBaseCalculo, Me.lciCfopDentro, Me.lciCfopFora, Me.lciNaturezaOperacao, Me.lcifundoCombatePobreza, Me.lciMotivoDesoneracaoIcms, Me.lciFundoCombatePobresaRetido, Me.lciValorAdicionadoIcmsSt, Me.lciPercentualReducaoBaseSt, Me.lciAliquotaImpostoIcmsSt, Me.lciPnl, Me.lciMensagemObrigatoria})
        Me.lcGrpBaseIcms.Name = "lcGrpBaseIcms"
        Me.lcGrpBaseIcms.Size = New System.Drawing.Size(800, 250)
        Me.lcGrpBaseIcms.TextVisible = False
        '
        'lciAliquotaImposto
        '
        Me.lciAliquotaImposto.Control = Me.txtAliquotaImposto
        Me.lciAliquotaImposto.Location = New System.Drawing.Point(0, 0)
        Me.lciAliquotaImposto.MinSize = New System.Drawing.Size(1, 40)
        Me.lciAliquotaImposto.Name = "lciAliquotaImposto"
        Me.lciAliquotaImposto.Size = New System.Drawing.Size(162, 40)
        Me.lciAliquotaImposto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciAliquotaImposto.Text = "Alíquota Imposto"
        Me.lciAliquotaImposto.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciAliquotaImposto.TextSize = New System.Drawing.Size(186, 13)
        '
        'lciPercentualReducaoBaseCalculo
        '
        Me.lciPercentualReducaoBaseCalculo.Control = Me.txtReducaoBaseCalculo
        Me.lciPercentualReducaoBaseCalculo.Location = New System.Drawing.Point(162, 0)
        Me.lciPercentualReducaoBaseCalculo.MaxSize = New System.Drawing.Size(184, 40)
        Me.lciPercentualReducaoBaseCalculo.MinSize = New System.Drawing.Size(184, 40)
        Me.lciPercentualReducaoBaseCalculo.Name = "lciPercentualReducaoBaseCalculo"
        Me.lciPercentualReducaoBaseCalculo.Size = New System.Drawing.Size(184, 40)
        Me.lciPercentualReducaoBaseCalculo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPercentualReducaoBaseCalculo.Text = "Percentual redução Base de Cálculo"
        Me.lciPercentualReducaoBaseCalculo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPercentualReducaoBaseCalculo.TextSize = New System.Drawing.Size(186, 13)
        '
        'lciCfopDentro
        '
        Me.lciCfopDentro.Control = Me.cmbCfopDentro
        Me.lciCfopDentro.Location = New System.Drawing.Point(346, 0)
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
        Me.lciCfopFora.Location = New System.Drawing.Point(450, 0)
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
        Me.lciNaturezaOperacao.Location = New System.Drawing.Point(145, 40)
        Me.lciNaturezaOperacao.MinSize = New System.Drawing.Size(1, 40)
        Me.lciNaturezaOperacao.Name = "lciNaturezaOperacao"
        Me.lciNaturezaOperacao.Size = New System.Drawing.Size(129, 40)
        Me.lciNaturezaOperacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNaturezaOperacao.Text = "Natureza da operação"
        Me.lciNaturezaOperacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNaturezaOperacao.TextSize = New System.Drawing.Size(186, 13)
        '
        'lcifundoCombatePobreza
        '
        Me.lcifundoCombatePobreza.Control = Me.txtFundoCombatePobreza
        Me.lcifundoCombatePobreza.Location = New System.Drawing.Point(274, 40)
        Me.lcifundoCombatePobreza.MaxSize = New System.Drawing.Size(164, 40)
        Me.lcifundoCombatePobreza.MinSize = New System.Drawing.Size(164, 40)
        Me.lcifundoCombatePobreza.Name = "lcifundoCombatePobreza"
        Me.lcifundoCombatePobreza.Size = New System.Drawing.Size(164, 40)
        Me.lcifundoCombatePobreza.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcifundoCombatePobreza.Text = "% Fundo de combate à pobreza"
        Me.lcifundoCombatePobreza.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcifundoCombatePobreza.TextSize = New System.Drawing.Size(186, 13)
        '
        'lciMotivoDesoneracaoIcms
        '
        Me.lciMotivoDesoneracaoIcms.Control = Me.cmbMotivoDesoneracao
        Me.lciMotivoDesoneracaoIcms.Location = New System.Drawing.Point(0, 40)
        Me.lciMotivoDesoneracaoIcms.MinSize = New System.Drawing.Size(1, 40)
        Me.lciMotivoDesoneracaoIcms.Name = "lciMotivoDesoneracaoIcms"
        Me.lciMotivoDesoneracaoIcms.Size = New System.Drawing.Size(145, 40)
        Me.lciMotivoDesoneracaoIcms.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMotivoDesoneracaoIcms.Text = "Motivo desoneração do ICMS"
        Me.lciMotivoDesoneracaoIcms.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciMotivoDesoneracaoIcms.TextSize = New System.Drawing.Size(186, 13)
        '
        'lciFundoCombatePobresaRetido
        '
        Me.lciFundoCombatePobresaRetido.Control = Me.txtFcpRetidoSt
        Me.lciFundoCombatePobresaRetido.Location = New System.Drawing.Point(438, 40)
        Me.lciFundoCombatePobresaRetido.MinSize = New System.Drawing.Size(1, 40)
        Me.lciFundoCombatePobresaRetido.Name = "lciFundoCombatePobresaRetido"
        Me.lciFundoCombatePobresaRetido.Size = New System.Drawing.Size(116, 40)
        Me.lciFundoCombatePobresaRetido.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFundoCombatePobresaRetido.Text = "% FCP Retido ST"
        Me.lciFundoCombatePobresaRetido.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFundoCombatePobresaRetido.TextSize = New System.Drawing.Size(186, 13)
        '
        'lciValorAdicionadoIcmsSt
        '
        Me.lciValorAdicionadoIcmsSt.Control = Me.txtValorAdicionadoIcmsSt
        Me.lciValorAdicionadoIcmsSt.Location = New System.Drawing.Point(0, 80)
        Me.lciValorAdicionadoIcmsSt.MinSize = New System.Drawing.Size(1, 40)
        Me.lciValorAdicionadoIcmsSt.Name = "lciValorAdicionadoIcmsSt"
        Me.lciValorAdicionadoIcmsSt.Size = New System.Drawing.Size(155, 40)
        Me.lciValorAdicionadoIcmsSt.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciValorAdicionadoIcmsSt.Text = "Valor Adicionado do ICMS ST"
        Me.lciValorAdicionadoIcmsSt.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciValorAdicionadoIcmsSt.TextSize = New System.Drawing.Size(186, 13)
        '
        'lciPercentualReducaoBaseSt
        '
        Me.lciPercentualReducaoBaseSt.Control = Me.txtReducaoBaseCalculoSt
        Me.lciPercentualReducaoBaseSt.Location = New System.Drawing.Point(155, 80)
        Me.lciPercentualReducaoBaseSt.MinSize = New System.Drawing.Size(1, 40)
        Me.lciPercentualReducaoBaseSt.Name = "lciPercentualReducaoBaseSt"
        Me.lciPercentualReducaoBaseSt.Size = New System.Drawing.Size(237, 40)
        Me.lciPercentualReducaoBaseSt.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPercentualReducaoBaseSt.Text = "Percentual redução Base de Cálculo ST"
        Me.lciPercentualReducaoBaseSt.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPercentualReducaoBaseSt.TextSize = New System.Drawing.Size(186, 13)
        '
        'lciAliquotaImpostoIcmsSt
        '
        Me.lciAliquotaImpostoIcmsSt.Control = Me.txtAliquotaImpostoIcmsSt
        Me.lciAliquotaImpostoIcmsSt.Location = New System.Drawing.Point(392, 80)
        Me.lciAliquotaImpostoIcmsSt.MinSize = New System.Drawing.Size(1, 40)
        Me.lciAliquotaImpostoIcmsSt.Name = "lciAliquotaImpostoIcmsSt"
        Me.lciAliquotaImpostoIcmsSt.Size = New System.Drawing.Size(162, 40)
        Me.lciAliquotaImpostoIcmsSt.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciAliquotaImpostoIcmsSt.Text = "Alíquota Imposto do ICMS ST"
        Me.lciAliquotaImpostoIcmsSt.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciAliquotaImpostoIcmsSt.TextSize = New System.Drawing.Size(186, 13)
        '
        'lciPnl
        '
        Me.lciPnl.Control = Me.pnlBaseCalculo
        Me.lciPnl.Location = New System.Drawing.Point(554, 0)
        Me.lciPnl.MaxSize = New System.Drawing.Size(224, 224)
        Me.lciPnl.MinSize = New System.Drawing.Size(224, 224)
        Me.lciPnl.Name = "lciPnl"
        Me.lciPnl.Size = New System.Drawing.Size(226, 230)
        Me.lciPnl.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPnl.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPnl.TextVisible = False
        '
        'lciMensagemObrigatoria
        '
        Me.lciMensagemObrigatoria.Control = Me.memMensagemObrigatoria
        Me.lciMensagemObrigatoria.Location = New System.Drawing.Point(0, 120)
        Me.lciMensagemObrigatoria.MaxSize = New System.Drawing.Size(554, 120)
        Me.lciMensagemObrigatoria.MinSize = New System.Drawing.Size(554, 100)
        Me.lciMensagemObrigatoria.Name = "lciMensagemObrigatoria"
        Me.lciMensagemObrigatoria.Size = New System.Drawing.Size(554, 110)
        Me.lciMensagemObrigatoria.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMensagemObrigatoria.Text = "Mensagem Obrigatória NFE"
        Me.lciMensagemObrigatoria.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciMensagemObrigatoria.TextSize = New System.Drawing.Size(186, 13)
        '
        'frm_cadastro_grupo_fiscal_Icms_70
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 250)
        Me.Controls.Add(Me.lcBase)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_cadastro_grupo_fiscal_Icms_70"
        Me.ShowInTaskbar = False
        Me.Text = "Grupo ICMS 70"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.memMensagemObrigatoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBaseCalculo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAliquotaImpostoIcmsSt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReducaoBaseCalculoSt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorAdicionadoIcmsSt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFcpRetidoSt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFundoCombatePobreza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNaturezaOperacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMotivoDesoneracao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCfopFora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCfopDentro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReducaoBaseCalculo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAliquotaImposto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBaseIcms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAliquotaImposto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPercentualReducaoBaseCalculo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCfopDentro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCfopFora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNaturezaOperacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcifundoCombatePobreza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMotivoDesoneracaoIcms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFundoCombatePobresaRetido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciValorAdicionadoIcmsSt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPercentualReducaoBaseSt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAliquotaImpostoIcmsSt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPnl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMensagemObrigatoria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents TaskbarAssistant1 As DevExpress.Utils.Taskbar.TaskbarAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBaseIcms As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtReducaoBaseCalculo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAliquotaImposto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciAliquotaImposto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPercentualReducaoBaseCalculo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbMotivoDesoneracao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCfopFora As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCfopDentro As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciCfopDentro As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCfopFora As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciMotivoDesoneracaoIcms As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtFundoCombatePobreza As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbNaturezaOperacao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciNaturezaOperacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcifundoCombatePobreza As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtValorAdicionadoIcmsSt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFcpRetidoSt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciFundoCombatePobresaRetido As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciValorAdicionadoIcmsSt As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pnlBaseCalculo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtAliquotaImpostoIcmsSt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtReducaoBaseCalculoSt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciPercentualReducaoBaseSt As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciAliquotaImpostoIcmsSt As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPnl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents memMensagemObrigatoria As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lciMensagemObrigatoria As DevExpress.XtraLayout.LayoutControlItem
End Class
