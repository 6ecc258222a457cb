<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cadastro_grupo_fiscal_Icms_51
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_grupo_fiscal_Icms_51))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.pnlBaseCalculo = New DevExpress.XtraEditors.PanelControl()
        Me.memMensagemObrigatoria = New DevExpress.XtraEditors.MemoEdit()
        Me.txtfundoCombatePobreza = New DevExpress.XtraEditors.TextEdit()
        Me.cmbNaturezaOperacao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfopFora = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfopDentro = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtPercentualDiferimento = New DevExpress.XtraEditors.TextEdit()
        Me.txtReducaoBaseCalculo = New DevExpress.XtraEditors.TextEdit()
        Me.txtAliquotaImposto = New DevExpress.XtraEditors.TextEdit()
        Me.lcGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciAliquotaImposto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCfopDentro = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCfopFora = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPnlBaseCalculo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPercentualDiferimento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciReducaoBaseCalculo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcifundoCombatePobreza = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNaturezaOperacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMensagemNfe = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.pnlBaseCalculo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memMensagemObrigatoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtfundoCombatePobreza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNaturezaOperacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfopFora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfopDentro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercentualDiferimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReducaoBaseCalculo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAliquotaImposto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAliquotaImposto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCfopDentro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCfopFora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPnlBaseCalculo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPercentualDiferimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciReducaoBaseCalculo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcifundoCombatePobreza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNaturezaOperacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMensagemNfe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FormAssistant1
        '
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.pnlBaseCalculo)
        Me.lcBase.Controls.Add(Me.memMensagemObrigatoria)
        Me.lcBase.Controls.Add(Me.txtfundoCombatePobreza)
        Me.lcBase.Controls.Add(Me.cmbNaturezaOperacao)
        Me.lcBase.Controls.Add(Me.cmbCfopFora)
        Me.lcBase.Controls.Add(Me.cmbCfopDentro)
        Me.lcBase.Controls.Add(Me.txtPercentualDiferimento)
        Me.lcBase.Controls.Add(Me.txtReducaoBaseCalculo)
        Me.lcBase.Controls.Add(Me.txtAliquotaImposto)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 0)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrpBase
        Me.lcBase.Size = New System.Drawing.Size(800, 250)
        Me.lcBase.TabIndex = 0
        Me.lcBase.Text = "LayoutControl1"
        '
        'pnlBaseCalculo
        '
        Me.pnlBaseCalculo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBaseCalculo.Location = New System.Drawing.Point(566, 12)
        Me.pnlBaseCalculo.Name = "pnlBaseCalculo"
        Me.pnlBaseCalculo.Size = New System.Drawing.Size(220, 220)
        Me.pnlBaseCalculo.TabIndex = 8
        '
        'memMensagemObrigatoria
        '
        Me.memMensagemObrigatoria.Location = New System.Drawing.Point(12, 108)
        Me.memMensagemObrigatoria.Name = "memMensagemObrigatoria"
        Me.memMensagemObrigatoria.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.memMensagemObrigatoria.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.memMensagemObrigatoria.Properties.MaxLength = 500
        Me.memMensagemObrigatoria.Size = New System.Drawing.Size(550, 130)
        Me.memMensagemObrigatoria.TabIndex = 7
        '
        'txtfundoCombatePobreza
        '
        Me.txtfundoCombatePobreza.Location = New System.Drawing.Point(402, 68)
        Me.txtfundoCombatePobreza.Name = "txtfundoCombatePobreza"
        Me.txtfundoCombatePobreza.Properties.Appearance.Options.UseTextOptions = True
        Me.txtfundoCombatePobreza.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtfundoCombatePobreza.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtfundoCombatePobreza.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtfundoCombatePobreza.Properties.MaxLength = 5
        Me.txtfundoCombatePobreza.Size = New System.Drawing.Size(160, 20)
        Me.txtfundoCombatePobreza.TabIndex = 6
        '
        'cmbNaturezaOperacao
        '
        Me.cmbNaturezaOperacao.Location = New System.Drawing.Point(12, 68)
        Me.cmbNaturezaOperacao.Name = "cmbNaturezaOperacao"
        Me.cmbNaturezaOperacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbNaturezaOperacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbNaturezaOperacao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbNaturezaOperacao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbNaturezaOperacao.Size = New System.Drawing.Size(202, 20)
        Me.cmbNaturezaOperacao.TabIndex = 4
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
        'txtPercentualDiferimento
        '
        Me.txtPercentualDiferimento.Location = New System.Drawing.Point(218, 68)
        Me.txtPercentualDiferimento.Name = "txtPercentualDiferimento"
        Me.txtPercentualDiferimento.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPercentualDiferimento.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPercentualDiferimento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPercentualDiferimento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPercentualDiferimento.Properties.MaxLength = 5
        Me.txtPercentualDiferimento.Size = New System.Drawing.Size(180, 20)
        Me.txtPercentualDiferimento.TabIndex = 5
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
        'lcGrpBase
        '
        Me.lcGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBase.GroupBordersVisible = False
        Me.lcGrpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciAliquotaImposto, Me.lciCfopDentro, Me.lciCfopFora, Me.lciPnlBaseCalculo, Me.lciPercentualDiferimento, Me.lciReducaoBaseCalculo, Me.lcifundoCombatePobreza, Me.lciNaturezaOperacao, Me.lciMensagemNfe})
        Me.lcGrpBase.Name = "lcGrpBase"
        Me.lcGrpBase.Size = New System.Drawing.Size(800, 250)
        Me.lcGrpBase.TextVisible = False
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
        Me.lciAliquotaImposto.TextSize = New System.Drawing.Size(171, 13)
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
        Me.lciCfopDentro.TextSize = New System.Drawing.Size(171, 13)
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
        Me.lciCfopFora.TextSize = New System.Drawing.Size(171, 13)
        '
        'lciPnlBaseCalculo
        '
        Me.lciPnlBaseCalculo.Control = Me.pnlBaseCalculo
        Me.lciPnlBaseCalculo.Location = New System.Drawing.Point(554, 0)
        Me.lciPnlBaseCalculo.MaxSize = New System.Drawing.Size(224, 224)
        Me.lciPnlBaseCalculo.MinSize = New System.Drawing.Size(224, 224)
        Me.lciPnlBaseCalculo.Name = "lciPnlBaseCalculo"
        Me.lciPnlBaseCalculo.Size = New System.Drawing.Size(226, 230)
        Me.lciPnlBaseCalculo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPnlBaseCalculo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPnlBaseCalculo.TextVisible = False
        '
        'lciPercentualDiferimento
        '
        Me.lciPercentualDiferimento.Control = Me.txtPercentualDiferimento
        Me.lciPercentualDiferimento.Location = New System.Drawing.Point(206, 40)
        Me.lciPercentualDiferimento.MaxSize = New System.Drawing.Size(184, 40)
        Me.lciPercentualDiferimento.MinSize = New System.Drawing.Size(184, 40)
        Me.lciPercentualDiferimento.Name = "lciPercentualDiferimento"
        Me.lciPercentualDiferimento.Size = New System.Drawing.Size(184, 40)
        Me.lciPercentualDiferimento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPercentualDiferimento.Text = "Percentual diferimento"
        Me.lciPercentualDiferimento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPercentualDiferimento.TextSize = New System.Drawing.Size(171, 13)
        '
        'lciReducaoBaseCalculo
        '
        Me.lciReducaoBaseCalculo.Control = Me.txtReducaoBaseCalculo
        Me.lciReducaoBaseCalculo.Location = New System.Drawing.Point(162, 0)
        Me.lciReducaoBaseCalculo.MaxSize = New System.Drawing.Size(184, 40)
        Me.lciReducaoBaseCalculo.MinSize = New System.Drawing.Size(184, 40)
        Me.lciReducaoBaseCalculo.Name = "lciReducaoBaseCalculo"
        Me.lciReducaoBaseCalculo.Size = New System.Drawing.Size(184, 40)
        Me.lciReducaoBaseCalculo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciReducaoBaseCalculo.Text = "Percentual redução Base de Cálculo"
        Me.lciReducaoBaseCalculo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciReducaoBaseCalculo.TextSize = New System.Drawing.Size(171, 13)
        '
        'lcifundoCombatePobreza
        '
        Me.lcifundoCombatePobreza.Control = Me.txtfundoCombatePobreza
        Me.lcifundoCombatePobreza.Location = New System.Drawing.Point(390, 40)
        Me.lcifundoCombatePobreza.MaxSize = New System.Drawing.Size(164, 40)
        Me.lcifundoCombatePobreza.MinSize = New System.Drawing.Size(164, 40)
        Me.lcifundoCombatePobreza.Name = "lcifundoCombatePobreza"
        Me.lcifundoCombatePobreza.Size = New System.Drawing.Size(164, 40)
        Me.lcifundoCombatePobreza.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcifundoCombatePobreza.Text = "% Fundo de Combate à pobreza"
        Me.lcifundoCombatePobreza.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcifundoCombatePobreza.TextSize = New System.Drawing.Size(171, 13)
        '
        'lciNaturezaOperacao
        '
        Me.lciNaturezaOperacao.Control = Me.cmbNaturezaOperacao
        Me.lciNaturezaOperacao.Location = New System.Drawing.Point(0, 40)
        Me.lciNaturezaOperacao.MinSize = New System.Drawing.Size(1, 40)
        Me.lciNaturezaOperacao.Name = "lciNaturezaOperacao"
        Me.lciNaturezaOperacao.Size = New System.Drawing.Size(206, 40)
        Me.lciNaturezaOperacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNaturezaOperacao.Text = "Natureza da operação"
        Me.lciNaturezaOperacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNaturezaOperacao.TextSize = New System.Drawing.Size(171, 13)
        '
        'lciMensagemNfe
        '
        Me.lciMensagemNfe.Control = Me.memMensagemObrigatoria
        Me.lciMensagemNfe.Location = New System.Drawing.Point(0, 80)
        Me.lciMensagemNfe.MaxSize = New System.Drawing.Size(554, 150)
        Me.lciMensagemNfe.MinSize = New System.Drawing.Size(554, 150)
        Me.lciMensagemNfe.Name = "lciMensagemNfe"
        Me.lciMensagemNfe.Size = New System.Drawing.Size(554, 150)
        Me.lciMensagemNfe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMensagemNfe.Text = "Mensagem obrigatória NFe"
        Me.lciMensagemNfe.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciMensagemNfe.TextSize = New System.Drawing.Size(171, 13)
        '
        'frm_cadastro_grupo_fiscal_Icms_51
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 250)
        Me.Controls.Add(Me.lcBase)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_cadastro_grupo_fiscal_Icms_51"
        Me.ShowInTaskbar = False
        Me.Text = "Grupo ICMS 51"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.pnlBaseCalculo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memMensagemObrigatoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtfundoCombatePobreza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNaturezaOperacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCfopFora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCfopDentro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercentualDiferimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReducaoBaseCalculo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAliquotaImposto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAliquotaImposto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCfopDentro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCfopFora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPnlBaseCalculo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPercentualDiferimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciReducaoBaseCalculo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcifundoCombatePobreza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNaturezaOperacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMensagemNfe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtAliquotaImposto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciAliquotaImposto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtReducaoBaseCalculo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciReducaoBaseCalculo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtPercentualDiferimento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciPercentualDiferimento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtfundoCombatePobreza As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbNaturezaOperacao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCfopFora As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCfopDentro As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciCfopDentro As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCfopFora As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciNaturezaOperacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcifundoCombatePobreza As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pnlBaseCalculo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents memMensagemObrigatoria As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lciMensagemNfe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPnlBaseCalculo As DevExpress.XtraLayout.LayoutControlItem
End Class
