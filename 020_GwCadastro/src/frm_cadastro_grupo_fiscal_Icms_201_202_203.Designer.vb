<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_cadastro_grupo_fiscal_Icms_201_202_203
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_grupo_fiscal_Icms_201_202_203))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.pnlBaseCalulo = New DevExpress.XtraEditors.PanelControl()
        Me.txtAliquotaImpostoIcmsSt = New DevExpress.XtraEditors.TextEdit()
        Me.txtPercentualBaseCalculo = New DevExpress.XtraEditors.TextEdit()
        Me.txtValorAdicionadoIcms = New DevExpress.XtraEditors.TextEdit()
        Me.txtFundoCombatePobreza = New DevExpress.XtraEditors.TextEdit()
        Me.cmbNaturezaOperacao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfopFora = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfopDentro = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtAliquotaCredito = New DevExpress.XtraEditors.TextEdit()
        Me.lcGrpBaseIcms = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciAliquotaCredito = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciCfopDentro = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCfopFora = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNaturezaOperacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFundoCombatePobreza = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciValorAdicionadoIcms = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPercentualDaReducaoBaseCalculo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAliquotaImpostoIcmsSt = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPnlBaseCalculo = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.pnlBaseCalulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAliquotaImpostoIcmsSt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercentualBaseCalculo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorAdicionadoIcms.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFundoCombatePobreza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNaturezaOperacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfopFora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfopDentro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAliquotaCredito.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseIcms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAliquotaCredito, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCfopDentro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCfopFora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNaturezaOperacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFundoCombatePobreza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciValorAdicionadoIcms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPercentualDaReducaoBaseCalculo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAliquotaImpostoIcmsSt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPnlBaseCalculo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.pnlBaseCalulo)
        Me.lcBase.Controls.Add(Me.txtAliquotaImpostoIcmsSt)
        Me.lcBase.Controls.Add(Me.txtPercentualBaseCalculo)
        Me.lcBase.Controls.Add(Me.txtValorAdicionadoIcms)
        Me.lcBase.Controls.Add(Me.txtFundoCombatePobreza)
        Me.lcBase.Controls.Add(Me.cmbNaturezaOperacao)
        Me.lcBase.Controls.Add(Me.cmbCfopFora)
        Me.lcBase.Controls.Add(Me.cmbCfopDentro)
        Me.lcBase.Controls.Add(Me.txtAliquotaCredito)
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
        'pnlBaseCalulo
        '
        Me.pnlBaseCalulo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBaseCalulo.Location = New System.Drawing.Point(568, 12)
        Me.pnlBaseCalulo.Name = "pnlBaseCalulo"
        Me.pnlBaseCalulo.Size = New System.Drawing.Size(220, 220)
        Me.pnlBaseCalulo.TabIndex = 12
        '
        'txtAliquotaImpostoIcmsSt
        '
        Me.txtAliquotaImpostoIcmsSt.Location = New System.Drawing.Point(381, 108)
        Me.txtAliquotaImpostoIcmsSt.Name = "txtAliquotaImpostoIcmsSt"
        Me.txtAliquotaImpostoIcmsSt.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAliquotaImpostoIcmsSt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAliquotaImpostoIcmsSt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAliquotaImpostoIcmsSt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAliquotaImpostoIcmsSt.Properties.MaxLength = 5
        Me.txtAliquotaImpostoIcmsSt.Size = New System.Drawing.Size(183, 20)
        Me.txtAliquotaImpostoIcmsSt.TabIndex = 7
        '
        'txtPercentualBaseCalculo
        '
        Me.txtPercentualBaseCalculo.Location = New System.Drawing.Point(197, 108)
        Me.txtPercentualBaseCalculo.Name = "txtPercentualBaseCalculo"
        Me.txtPercentualBaseCalculo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPercentualBaseCalculo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPercentualBaseCalculo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPercentualBaseCalculo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPercentualBaseCalculo.Properties.MaxLength = 5
        Me.txtPercentualBaseCalculo.Size = New System.Drawing.Size(180, 20)
        Me.txtPercentualBaseCalculo.TabIndex = 6
        '
        'txtValorAdicionadoIcms
        '
        Me.txtValorAdicionadoIcms.Location = New System.Drawing.Point(12, 108)
        Me.txtValorAdicionadoIcms.Name = "txtValorAdicionadoIcms"
        Me.txtValorAdicionadoIcms.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorAdicionadoIcms.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorAdicionadoIcms.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValorAdicionadoIcms.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValorAdicionadoIcms.Properties.MaxLength = 5
        Me.txtValorAdicionadoIcms.Size = New System.Drawing.Size(181, 20)
        Me.txtValorAdicionadoIcms.TabIndex = 5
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
        Me.txtFundoCombatePobreza.TabIndex = 4
        '
        'cmbNaturezaOperacao
        '
        Me.cmbNaturezaOperacao.Location = New System.Drawing.Point(12, 68)
        Me.cmbNaturezaOperacao.Name = "cmbNaturezaOperacao"
        Me.cmbNaturezaOperacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbNaturezaOperacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbNaturezaOperacao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbNaturezaOperacao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbNaturezaOperacao.Size = New System.Drawing.Size(388, 20)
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
        'txtAliquotaCredito
        '
        Me.txtAliquotaCredito.Location = New System.Drawing.Point(12, 28)
        Me.txtAliquotaCredito.Name = "txtAliquotaCredito"
        Me.txtAliquotaCredito.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAliquotaCredito.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAliquotaCredito.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAliquotaCredito.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAliquotaCredito.Properties.MaxLength = 5
        Me.txtAliquotaCredito.Size = New System.Drawing.Size(344, 20)
        Me.txtAliquotaCredito.TabIndex = 0
        '
        'lcGrpBaseIcms
        '
        Me.lcGrpBaseIcms.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseIcms.GroupBordersVisible = False
        Me.lcGrpBaseIcms.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciAliquotaCredito, Me.EmptySpaceItem1, Me.lciCfopDentro, Me.lciCfopFora, Me.lciNaturezaOperacao, Me.lciFundoCombatePobreza, Me.lciValorAdicionadoIcms, Me.lciPercentualDaReducaoBaseCalculo, Me.lciAliquotaImpostoIcmsSt, Me.lciPnlBaseCalculo})
        Me.lcGrpBaseIcms.Name = "lcGrpBaseIcms"
        Me.lcGrpBaseIcms.Size = New System.Drawing.Size(800, 250)
        Me.lcGrpBaseIcms.TextVisible = False
        '
        'lciAliquotaCredito
        '
        Me.lciAliquotaCredito.Control = Me.txtAliquotaCredito
        Me.lciAliquotaCredito.Location = New System.Drawing.Point(0, 0)
        Me.lciAliquotaCredito.MinSize = New System.Drawing.Size(175, 40)
        Me.lciAliquotaCredito.Name = "lciAliquotaCredito"
        Me.lciAliquotaCredito.Size = New System.Drawing.Size(348, 40)
        Me.lciAliquotaCredito.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciAliquotaCredito.Text = "Alíquota de crédito"
        Me.lciAliquotaCredito.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciAliquotaCredito.TextSize = New System.Drawing.Size(171, 13)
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
        Me.lciCfopDentro.TextSize = New System.Drawing.Size(171, 13)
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
        Me.lciCfopFora.TextSize = New System.Drawing.Size(171, 13)
        '
        'lciNaturezaOperacao
        '
        Me.lciNaturezaOperacao.Control = Me.cmbNaturezaOperacao
        Me.lciNaturezaOperacao.Location = New System.Drawing.Point(0, 40)
        Me.lciNaturezaOperacao.MinSize = New System.Drawing.Size(175, 40)
        Me.lciNaturezaOperacao.Name = "lciNaturezaOperacao"
        Me.lciNaturezaOperacao.Size = New System.Drawing.Size(392, 40)
        Me.lciNaturezaOperacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNaturezaOperacao.Text = "Natureza da Operação"
        Me.lciNaturezaOperacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNaturezaOperacao.TextSize = New System.Drawing.Size(171, 13)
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
        Me.lciFundoCombatePobreza.TextSize = New System.Drawing.Size(171, 13)
        '
        'lciValorAdicionadoIcms
        '
        Me.lciValorAdicionadoIcms.Control = Me.txtValorAdicionadoIcms
        Me.lciValorAdicionadoIcms.Location = New System.Drawing.Point(0, 80)
        Me.lciValorAdicionadoIcms.MinSize = New System.Drawing.Size(175, 40)
        Me.lciValorAdicionadoIcms.Name = "lciValorAdicionadoIcms"
        Me.lciValorAdicionadoIcms.Size = New System.Drawing.Size(185, 40)
        Me.lciValorAdicionadoIcms.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciValorAdicionadoIcms.Text = "Valor Adicionado do ICMS"
        Me.lciValorAdicionadoIcms.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciValorAdicionadoIcms.TextSize = New System.Drawing.Size(171, 13)
        '
        'lciPercentualDaReducaoBaseCalculo
        '
        Me.lciPercentualDaReducaoBaseCalculo.Control = Me.txtPercentualBaseCalculo
        Me.lciPercentualDaReducaoBaseCalculo.Location = New System.Drawing.Point(185, 80)
        Me.lciPercentualDaReducaoBaseCalculo.MaxSize = New System.Drawing.Size(184, 40)
        Me.lciPercentualDaReducaoBaseCalculo.MinSize = New System.Drawing.Size(184, 40)
        Me.lciPercentualDaReducaoBaseCalculo.Name = "lciPercentualDaReducaoBaseCalculo"
        Me.lciPercentualDaReducaoBaseCalculo.Size = New System.Drawing.Size(184, 40)
        Me.lciPercentualDaReducaoBaseCalculo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPercentualDaReducaoBaseCalculo.Text = "Percentual redução Base de Cálculo"
        Me.lciPercentualDaReducaoBaseCalculo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPercentualDaReducaoBaseCalculo.TextSize = New System.Drawing.Size(171, 13)
        '
        'lciAliquotaImpostoIcmsSt
        '
        Me.lciAliquotaImpostoIcmsSt.Control = Me.txtAliquotaImpostoIcmsSt
        Me.lciAliquotaImpostoIcmsSt.Location = New System.Drawing.Point(369, 80)
        Me.lciAliquotaImpostoIcmsSt.MinSize = New System.Drawing.Size(175, 40)
        Me.lciAliquotaImpostoIcmsSt.Name = "lciAliquotaImpostoIcmsSt"
        Me.lciAliquotaImpostoIcmsSt.Size = New System.Drawing.Size(187, 40)
        Me.lciAliquotaImpostoIcmsSt.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciAliquotaImpostoIcmsSt.Text = "Alíquota Imposto do ICMS ST"
        Me.lciAliquotaImpostoIcmsSt.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciAliquotaImpostoIcmsSt.TextSize = New System.Drawing.Size(171, 13)
        '
        'lciPnlBaseCalculo
        '
        Me.lciPnlBaseCalculo.Control = Me.pnlBaseCalulo
        Me.lciPnlBaseCalculo.Location = New System.Drawing.Point(556, 0)
        Me.lciPnlBaseCalculo.MaxSize = New System.Drawing.Size(224, 224)
        Me.lciPnlBaseCalculo.MinSize = New System.Drawing.Size(224, 224)
        Me.lciPnlBaseCalculo.Name = "lciPnlBaseCalculo"
        Me.lciPnlBaseCalculo.Size = New System.Drawing.Size(224, 230)
        Me.lciPnlBaseCalculo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPnlBaseCalculo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPnlBaseCalculo.TextVisible = False
        '
        'frm_cadastro_grupo_fiscal_Icms_201_202_203
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 250)
        Me.Controls.Add(Me.lcBase)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_cadastro_grupo_fiscal_Icms_201_202_203"
        Me.ShowInTaskbar = False
        Me.Text = "Grupo ICMS 201"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.pnlBaseCalulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAliquotaImpostoIcmsSt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercentualBaseCalculo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorAdicionadoIcms.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFundoCombatePobreza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNaturezaOperacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCfopFora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCfopDentro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAliquotaCredito.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBaseIcms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAliquotaCredito, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCfopDentro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCfopFora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNaturezaOperacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFundoCombatePobreza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciValorAdicionadoIcms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPercentualDaReducaoBaseCalculo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAliquotaImpostoIcmsSt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPnlBaseCalculo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBaseIcms As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtAliquotaCredito As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciAliquotaCredito As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cmbCfopFora As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCfopDentro As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciCfopDentro As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCfopFora As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pnlBaseCalulo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtAliquotaImpostoIcmsSt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPercentualBaseCalculo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtValorAdicionadoIcms As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFundoCombatePobreza As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbNaturezaOperacao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciNaturezaOperacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFundoCombatePobreza As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciValorAdicionadoIcms As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPercentualDaReducaoBaseCalculo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciAliquotaImpostoIcmsSt As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPnlBaseCalculo As DevExpress.XtraLayout.LayoutControlItem
End Class
