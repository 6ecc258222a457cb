<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_cadastro_grupo_fiscal_Icms_30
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_grupo_fiscal_Icms_30))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.pnlBaseCalculo = New DevExpress.XtraEditors.PanelControl()
        Me.txtReducaoBaseCalculoSt = New DevExpress.XtraEditors.TextEdit()
        Me.txtValorAdicionadoICMS = New DevExpress.XtraEditors.TextEdit()
        Me.txtFundoCombatePobreza = New DevExpress.XtraEditors.TextEdit()
        Me.cmbNaturezaOperacao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbMotivoDesoneracao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfopDentro = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfopFora = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtAliquotaImpostoIcmsSt = New DevExpress.XtraEditors.TextEdit()
        Me.lciGrpBaseIcms = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciAliquotaImpostoIcmsSt = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciCfopFora = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCfopDentro = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMotivoDesoneracao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNaturezaOperacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFundoCombatePobreza = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciValorAdicionadoIcmsSt = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPercentualBaseCalculoSt = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPnlBaseCalculo = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.pnlBaseCalculo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReducaoBaseCalculoSt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorAdicionadoICMS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFundoCombatePobreza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNaturezaOperacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMotivoDesoneracao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfopDentro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfopFora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAliquotaImpostoIcmsSt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrpBaseIcms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAliquotaImpostoIcmsSt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCfopFora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCfopDentro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMotivoDesoneracao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNaturezaOperacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFundoCombatePobreza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciValorAdicionadoIcmsSt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPercentualBaseCalculoSt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPnlBaseCalculo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.pnlBaseCalculo)
        Me.lcBase.Controls.Add(Me.txtReducaoBaseCalculoSt)
        Me.lcBase.Controls.Add(Me.txtValorAdicionadoICMS)
        Me.lcBase.Controls.Add(Me.txtFundoCombatePobreza)
        Me.lcBase.Controls.Add(Me.cmbNaturezaOperacao)
        Me.lcBase.Controls.Add(Me.cmbMotivoDesoneracao)
        Me.lcBase.Controls.Add(Me.cmbCfopDentro)
        Me.lcBase.Controls.Add(Me.cmbCfopFora)
        Me.lcBase.Controls.Add(Me.txtAliquotaImpostoIcmsSt)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 0)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lciGrpBaseIcms
        Me.lcBase.Size = New System.Drawing.Size(800, 250)
        Me.lcBase.TabIndex = 0
        Me.lcBase.Text = "LayoutControl1"
        '
        'pnlBaseCalculo
        '
        Me.pnlBaseCalculo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBaseCalculo.Location = New System.Drawing.Point(568, 12)
        Me.pnlBaseCalculo.Name = "pnlBaseCalculo"
        Me.pnlBaseCalculo.Size = New System.Drawing.Size(220, 220)
        Me.pnlBaseCalculo.TabIndex = 9
        '
        'txtReducaoBaseCalculoSt
        '
        Me.txtReducaoBaseCalculoSt.Location = New System.Drawing.Point(297, 108)
        Me.txtReducaoBaseCalculoSt.Name = "txtReducaoBaseCalculoSt"
        Me.txtReducaoBaseCalculoSt.Properties.Appearance.Options.UseTextOptions = True
        Me.txtReducaoBaseCalculoSt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtReducaoBaseCalculoSt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtReducaoBaseCalculoSt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtReducaoBaseCalculoSt.Properties.MaxLength = 5
        Me.txtReducaoBaseCalculoSt.Size = New System.Drawing.Size(267, 20)
        Me.txtReducaoBaseCalculoSt.TabIndex = 8
        '
        'txtValorAdicionadoICMS
        '
        Me.txtValorAdicionadoICMS.Location = New System.Drawing.Point(12, 108)
        Me.txtValorAdicionadoICMS.Name = "txtValorAdicionadoICMS"
        Me.txtValorAdicionadoICMS.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorAdicionadoICMS.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorAdicionadoICMS.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValorAdicionadoICMS.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValorAdicionadoICMS.Properties.MaxLength = 5
        Me.txtValorAdicionadoICMS.Size = New System.Drawing.Size(281, 20)
        Me.txtValorAdicionadoICMS.TabIndex = 7
        '
        'txtFundoCombatePobreza
        '
        Me.txtFundoCombatePobreza.Location = New System.Drawing.Point(404, 68)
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
        Me.cmbNaturezaOperacao.Location = New System.Drawing.Point(244, 68)
        Me.cmbNaturezaOperacao.Name = "cmbNaturezaOperacao"
        Me.cmbNaturezaOperacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbNaturezaOperacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbNaturezaOperacao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbNaturezaOperacao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbNaturezaOperacao.Size = New System.Drawing.Size(156, 20)
        Me.cmbNaturezaOperacao.TabIndex = 4
        '
        'cmbMotivoDesoneracao
        '
        Me.cmbMotivoDesoneracao.Location = New System.Drawing.Point(12, 68)
        Me.cmbMotivoDesoneracao.Name = "cmbMotivoDesoneracao"
        Me.cmbMotivoDesoneracao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbMotivoDesoneracao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbMotivoDesoneracao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMotivoDesoneracao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbMotivoDesoneracao.Size = New System.Drawing.Size(228, 20)
        Me.cmbMotivoDesoneracao.TabIndex = 3
        '
        'cmbCfopDentro
        '
        Me.cmbCfopDentro.Location = New System.Drawing.Point(464, 28)
        Me.cmbCfopDentro.Name = "cmbCfopDentro"
        Me.cmbCfopDentro.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbCfopDentro.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCfopDentro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCfopDentro.Size = New System.Drawing.Size(100, 20)
        Me.cmbCfopDentro.TabIndex = 2
        '
        'cmbCfopFora
        '
        Me.cmbCfopFora.Location = New System.Drawing.Point(360, 28)
        Me.cmbCfopFora.Name = "cmbCfopFora"
        Me.cmbCfopFora.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbCfopFora.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCfopFora.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCfopFora.Size = New System.Drawing.Size(100, 20)
        Me.cmbCfopFora.TabIndex = 1
        '
        'txtAliquotaImpostoIcmsSt
        '
        Me.txtAliquotaImpostoIcmsSt.Location = New System.Drawing.Point(12, 28)
        Me.txtAliquotaImpostoIcmsSt.Name = "txtAliquotaImpostoIcmsSt"
        Me.txtAliquotaImpostoIcmsSt.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAliquotaImpostoIcmsSt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAliquotaImpostoIcmsSt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAliquotaImpostoIcmsSt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAliquotaImpostoIcmsSt.Properties.MaxLength = 5
        Me.txtAliquotaImpostoIcmsSt.Size = New System.Drawing.Size(344, 20)
        Me.txtAliquotaImpostoIcmsSt.TabIndex = 0
        '
        'lciGrpBaseIcms
        '
        Me.lciGrpBaseIcms.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lciGrpBaseIcms.GroupBordersVisible = False
        Me.lciGrpBaseIcms.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciAliquotaImpostoIcmsSt, Me.EmptySpaceItem1, Me.lciCfopFora, Me.lciCfopDentro, Me.lciMotivoDesoneracao, Me.lciNaturezaOperacao, Me.lciFundoCombatePobreza, Me.lciValorAdicionadoIcmsSt, Me.lciPercentualBaseCalculoSt, Me.lciPnlBaseCalculo})
        Me.lciGrpBaseIcms.Name = "lciGrpBaseIcms"
        Me.lciGrpBaseIcms.Size = New System.Drawing.Size(800, 250)
        Me.lciGrpBaseIcms.TextVisible = False
        '
        'lciAliquotaImpostoIcmsSt
        '
        Me.lciAliquotaImpostoIcmsSt.Control = Me.txtAliquotaImpostoIcmsSt
        Me.lciAliquotaImpostoIcmsSt.Location = New System.Drawing.Point(0, 0)
        Me.lciAliquotaImpostoIcmsSt.MinSize = New System.Drawing.Size(160, 40)
        Me.lciAliquotaImpostoIcmsSt.Name = "lciAliquotaImpostoIcmsSt"
        Me.lciAliquotaImpostoIcmsSt.Size = New System.Drawing.Size(348, 40)
        Me.lciAliquotaImpostoIcmsSt.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciAliquotaImpostoIcmsSt.Text = "Alíquota Imposto ICMS ST"
        Me.lciAliquotaImpostoIcmsSt.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciAliquotaImpostoIcmsSt.TextSize = New System.Drawing.Size(186, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(556, 110)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciCfopFora
        '
        Me.lciCfopFora.Control = Me.cmbCfopFora
        Me.lciCfopFora.Location = New System.Drawing.Point(348, 0)
        Me.lciCfopFora.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciCfopFora.MinSize = New System.Drawing.Size(104, 40)
        Me.lciCfopFora.Name = "lciCfopFora"
        Me.lciCfopFora.Size = New System.Drawing.Size(104, 40)
        Me.lciCfopFora.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCfopFora.Text = "CFOP fora estado"
        Me.lciCfopFora.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCfopFora.TextSize = New System.Drawing.Size(186, 13)
        '
        'lciCfopDentro
        '
        Me.lciCfopDentro.Control = Me.cmbCfopDentro
        Me.lciCfopDentro.Location = New System.Drawing.Point(452, 0)
        Me.lciCfopDentro.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciCfopDentro.MinSize = New System.Drawing.Size(104, 40)
        Me.lciCfopDentro.Name = "lciCfopDentro"
        Me.lciCfopDentro.Size = New System.Drawing.Size(104, 40)
        Me.lciCfopDentro.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCfopDentro.Text = "CFOP dentro estado"
        Me.lciCfopDentro.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCfopDentro.TextSize = New System.Drawing.Size(186, 13)
        '
        'lciMotivoDesoneracao
        '
        Me.lciMotivoDesoneracao.Control = Me.cmbMotivoDesoneracao
        Me.lciMotivoDesoneracao.Location = New System.Drawing.Point(0, 40)
        Me.lciMotivoDesoneracao.MinSize = New System.Drawing.Size(160, 40)
        Me.lciMotivoDesoneracao.Name = "lciMotivoDesoneracao"
        Me.lciMotivoDesoneracao.Size = New System.Drawing.Size(232, 40)
        Me.lciMotivoDesoneracao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMotivoDesoneracao.Text = "Motivo da Desoneração do ICMS"
        Me.lciMotivoDesoneracao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciMotivoDesoneracao.TextSize = New System.Drawing.Size(186, 13)
        '
        'lciNaturezaOperacao
        '
        Me.lciNaturezaOperacao.Control = Me.cmbNaturezaOperacao
        Me.lciNaturezaOperacao.Location = New System.Drawing.Point(232, 40)
        Me.lciNaturezaOperacao.MaxSize = New System.Drawing.Size(160, 40)
        Me.lciNaturezaOperacao.MinSize = New System.Drawing.Size(154, 40)
        Me.lciNaturezaOperacao.Name = "lciNaturezaOperacao"
        Me.lciNaturezaOperacao.Size = New System.Drawing.Size(160, 40)
        Me.lciNaturezaOperacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNaturezaOperacao.Text = "Natureza da operação"
        Me.lciNaturezaOperacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNaturezaOperacao.TextSize = New System.Drawing.Size(186, 13)
        '
        'lciFundoCombatePobreza
        '
        Me.lciFundoCombatePobreza.Control = Me.txtFundoCombatePobreza
        Me.lciFundoCombatePobreza.Location = New System.Drawing.Point(392, 40)
        Me.lciFundoCombatePobreza.MaxSize = New System.Drawing.Size(164, 40)
        Me.lciFundoCombatePobreza.MinSize = New System.Drawing.Size(164, 40)
        Me.lciFundoCombatePobreza.Name = "lciFundoCombatePobreza"
        Me.lciFundoCombatePobreza.Size = New System.Drawing.Size(164, 40)
        Me.lciFundoCombatePobreza.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFundoCombatePobreza.Text = "% Fundo de combate à pobreza"
        Me.lciFundoCombatePobreza.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFundoCombatePobreza.TextSize = New System.Drawing.Size(186, 13)
        '
        'lciValorAdicionadoIcmsSt
        '
        Me.lciValorAdicionadoIcmsSt.Control = Me.txtValorAdicionadoICMS
        Me.lciValorAdicionadoIcmsSt.Location = New System.Drawing.Point(0, 80)
        Me.lciValorAdicionadoIcmsSt.MinSize = New System.Drawing.Size(160, 40)
        Me.lciValorAdicionadoIcmsSt.Name = "lciValorAdicionadoIcmsSt"
        Me.lciValorAdicionadoIcmsSt.Size = New System.Drawing.Size(285, 40)
        Me.lciValorAdicionadoIcmsSt.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciValorAdicionadoIcmsSt.Text = "Valor adicionado do ICMS ST"
        Me.lciValorAdicionadoIcmsSt.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciValorAdicionadoIcmsSt.TextSize = New System.Drawing.Size(186, 13)
        '
        'lciPercentualBaseCalculoSt
        '
        Me.lciPercentualBaseCalculoSt.Control = Me.txtReducaoBaseCalculoSt
        Me.lciPercentualBaseCalculoSt.Location = New System.Drawing.Point(285, 80)
        Me.lciPercentualBaseCalculoSt.MinSize = New System.Drawing.Size(160, 40)
        Me.lciPercentualBaseCalculoSt.Name = "lciPercentualBaseCalculoSt"
        Me.lciPercentualBaseCalculoSt.Size = New System.Drawing.Size(271, 40)
        Me.lciPercentualBaseCalculoSt.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPercentualBaseCalculoSt.Text = "Percentual redução Base de Cálculo ST"
        Me.lciPercentualBaseCalculoSt.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPercentualBaseCalculoSt.TextSize = New System.Drawing.Size(186, 13)
        '
        'lciPnlBaseCalculo
        '
        Me.lciPnlBaseCalculo.Control = Me.pnlBaseCalculo
        Me.lciPnlBaseCalculo.Location = New System.Drawing.Point(556, 0)
        Me.lciPnlBaseCalculo.MaxSize = New System.Drawing.Size(224, 224)
        Me.lciPnlBaseCalculo.MinSize = New System.Drawing.Size(224, 224)
        Me.lciPnlBaseCalculo.Name = "lciPnlBaseCalculo"
        Me.lciPnlBaseCalculo.Size = New System.Drawing.Size(224, 230)
        Me.lciPnlBaseCalculo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPnlBaseCalculo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPnlBaseCalculo.TextVisible = False
        '
        'frm_cadastro_grupo_fiscal_Icms_30
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 250)
        Me.Controls.Add(Me.lcBase)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_cadastro_grupo_fiscal_Icms_30"
        Me.ShowInTaskbar = False
        Me.Text = "Grupo ICMS 30"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.pnlBaseCalculo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReducaoBaseCalculoSt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorAdicionadoICMS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFundoCombatePobreza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNaturezaOperacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMotivoDesoneracao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCfopDentro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCfopFora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAliquotaImpostoIcmsSt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrpBaseIcms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAliquotaImpostoIcmsSt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCfopFora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCfopDentro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMotivoDesoneracao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNaturezaOperacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFundoCombatePobreza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciValorAdicionadoIcmsSt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPercentualBaseCalculoSt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPnlBaseCalculo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents cmbCfopDentro As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCfopFora As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtAliquotaImpostoIcmsSt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciGrpBaseIcms As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciAliquotaImpostoIcmsSt As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciCfopFora As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCfopDentro As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtReducaoBaseCalculoSt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtValorAdicionadoICMS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFundoCombatePobreza As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbNaturezaOperacao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbMotivoDesoneracao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciMotivoDesoneracao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciNaturezaOperacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFundoCombatePobreza As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciValorAdicionadoIcmsSt As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPercentualBaseCalculoSt As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pnlBaseCalculo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lciPnlBaseCalculo As DevExpress.XtraLayout.LayoutControlItem
End Class
