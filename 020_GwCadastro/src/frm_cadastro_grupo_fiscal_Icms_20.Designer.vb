<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_cadastro_grupo_fiscal_Icms_20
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

    'Exigida pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_grupo_fiscal_Icms_20))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.TaskbarAssistant1 = New DevExpress.Utils.Taskbar.TaskbarAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.pnlBaseDeCalculo = New DevExpress.XtraEditors.PanelControl()
        Me.memMensagemObrigatoria = New DevExpress.XtraEditors.MemoEdit()
        Me.cmbNaturezaOperacao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbMotivoDesoneracao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfopDentro = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfopFora = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtFundoCombatePobreza = New DevExpress.XtraEditors.TextEdit()
        Me.txtPorcentagemreducaoBC = New DevExpress.XtraEditors.TextEdit()
        Me.txtAliquotaImposto = New DevExpress.XtraEditors.TextEdit()
        Me.lcGrpBaseIcms = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciAliquotaImposto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCfopForaEstado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCfopDentroEstado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciReducaoBaseCalculo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMensagemObrigatoria = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPnlBaseDeCalculo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFundoCombatePobreza = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNaturezaOperacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMotivoDesoneracao = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.pnlBaseDeCalculo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memMensagemObrigatoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNaturezaOperacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMotivoDesoneracao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfopDentro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfopFora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFundoCombatePobreza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorcentagemreducaoBC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAliquotaImposto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseIcms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAliquotaImposto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCfopForaEstado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCfopDentroEstado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciReducaoBaseCalculo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMensagemObrigatoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPnlBaseDeCalculo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFundoCombatePobreza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNaturezaOperacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMotivoDesoneracao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TaskbarAssistant1
        '
        Me.TaskbarAssistant1.ParentControl = Me
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.pnlBaseDeCalculo)
        Me.lcBase.Controls.Add(Me.memMensagemObrigatoria)
        Me.lcBase.Controls.Add(Me.cmbNaturezaOperacao)
        Me.lcBase.Controls.Add(Me.cmbMotivoDesoneracao)
        Me.lcBase.Controls.Add(Me.cmbCfopDentro)
        Me.lcBase.Controls.Add(Me.cmbCfopFora)
        Me.lcBase.Controls.Add(Me.txtFundoCombatePobreza)
        Me.lcBase.Controls.Add(Me.txtPorcentagemreducaoBC)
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
        Me.pnlBaseDeCalculo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBaseDeCalculo.Location = New System.Drawing.Point(566, 12)
        Me.pnlBaseDeCalculo.Name = "pnlBaseDeCalculo"
        Me.pnlBaseDeCalculo.Size = New System.Drawing.Size(220, 220)
        Me.pnlBaseDeCalculo.TabIndex = 8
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
        'cmbNaturezaOperacao
        '
        Me.cmbNaturezaOperacao.Location = New System.Drawing.Point(198, 68)
        Me.cmbNaturezaOperacao.Name = "cmbNaturezaOperacao"
        Me.cmbNaturezaOperacao.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbNaturezaOperacao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.cmbNaturezaOperacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbNaturezaOperacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbNaturezaOperacao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbNaturezaOperacao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbNaturezaOperacao.Size = New System.Drawing.Size(200, 20)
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
        Me.cmbMotivoDesoneracao.Size = New System.Drawing.Size(182, 20)
        Me.cmbMotivoDesoneracao.TabIndex = 4
        '
        'cmbCfopDentro
        '
        Me.cmbCfopDentro.Location = New System.Drawing.Point(358, 28)
        Me.cmbCfopDentro.Name = "cmbCfopDentro"
        Me.cmbCfopDentro.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbCfopDentro.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.cmbCfopDentro.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbCfopDentro.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCfopDentro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCfopDentro.Size = New System.Drawing.Size(100, 20)
        Me.cmbCfopDentro.TabIndex = 2
        '
        'cmbCfopFora
        '
        Me.cmbCfopFora.Location = New System.Drawing.Point(462, 28)
        Me.cmbCfopFora.Name = "cmbCfopFora"
        Me.cmbCfopFora.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbCfopFora.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.cmbCfopFora.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbCfopFora.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCfopFora.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCfopFora.Size = New System.Drawing.Size(100, 20)
        Me.cmbCfopFora.TabIndex = 3
        '
        'txtFundoCombatePobreza
        '
        Me.txtFundoCombatePobreza.Location = New System.Drawing.Point(402, 68)
        Me.txtFundoCombatePobreza.Name = "txtFundoCombatePobreza"
        Me.txtFundoCombatePobreza.Properties.Appearance.Options.UseTextOptions = True
        Me.txtFundoCombatePobreza.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtFundoCombatePobreza.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFundoCombatePobreza.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtFundoCombatePobreza.Properties.MaxLength = 5
        Me.txtFundoCombatePobreza.Size = New System.Drawing.Size(160, 20)
        Me.txtFundoCombatePobreza.TabIndex = 6
        '
        'txtPorcentagemreducaoBC
        '
        Me.txtPorcentagemreducaoBC.Location = New System.Drawing.Point(174, 28)
        Me.txtPorcentagemreducaoBC.Name = "txtPorcentagemreducaoBC"
        Me.txtPorcentagemreducaoBC.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorcentagemreducaoBC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorcentagemreducaoBC.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPorcentagemreducaoBC.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPorcentagemreducaoBC.Properties.MaxLength = 5
        Me.txtPorcentagemreducaoBC.Size = New System.Drawing.Size(180, 20)
        Me.txtPorcentagemreducaoBC.TabIndex = 1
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
        Me.lcGrpBaseIcms.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciAliquotaImposto, Me.lciCfopForaEstado, Me.lciCfopDentroEstado, Me.lciReducaoBaseCalculo, Me.lciMensagemObrigatoria, Me.lciPnlBaseDeCalculo, Me.lciFundoCombatePobreza, Me.lciNaturezaOperacao, Me.lciMotivoDesoneracao})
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
        Me.lciAliquotaImposto.Text = "Alíquota de imposto"
        Me.lciAliquotaImposto.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciAliquotaImposto.TextSize = New System.Drawing.Size(171, 13)
        '
        'lciCfopForaEstado
        '
        Me.lciCfopForaEstado.Control = Me.cmbCfopFora
        Me.lciCfopForaEstado.Location = New System.Drawing.Point(450, 0)
        Me.lciCfopForaEstado.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciCfopForaEstado.MinSize = New System.Drawing.Size(104, 40)
        Me.lciCfopForaEstado.Name = "lciCfopForaEstado"
        Me.lciCfopForaEstado.Size = New System.Drawing.Size(104, 40)
        Me.lciCfopForaEstado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCfopForaEstado.Text = "CFOP fora estado"
        Me.lciCfopForaEstado.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCfopForaEstado.TextSize = New System.Drawing.Size(171, 13)
        '
        'lciCfopDentroEstado
        '
        Me.lciCfopDentroEstado.Control = Me.cmbCfopDentro
        Me.lciCfopDentroEstado.Location = New System.Drawing.Point(346, 0)
        Me.lciCfopDentroEstado.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciCfopDentroEstado.MinSize = New System.Drawing.Size(104, 40)
        Me.lciCfopDentroEstado.Name = "lciCfopDentroEstado"
        Me.lciCfopDentroEstado.Size = New System.Drawing.Size(104, 40)
        Me.lciCfopDentroEstado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCfopDentroEstado.Text = "CFOP dentro estado"
        Me.lciCfopDentroEstado.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCfopDentroEstado.TextSize = New System.Drawing.Size(171, 13)
        '
        'lciReducaoBaseCalculo
        '
        Me.lciReducaoBaseCalculo.Control = Me.txtPorcentagemreducaoBC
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
        'lciMensagemObrigatoria
        '
        Me.lciMensagemObrigatoria.Control = Me.memMensagemObrigatoria
        Me.lciMensagemObrigatoria.Location = New System.Drawing.Point(0, 80)
        Me.lciMensagemObrigatoria.MaxSize = New System.Drawing.Size(554, 150)
        Me.lciMensagemObrigatoria.MinSize = New System.Drawing.Size(554, 150)
        Me.lciMensagemObrigatoria.Name = "lciMensagemObrigatoria"
        Me.lciMensagemObrigatoria.Size = New System.Drawing.Size(554, 150)
        Me.lciMensagemObrigatoria.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMensagemObrigatoria.Text = "Mensagem obrigatória NFE"
        Me.lciMensagemObrigatoria.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciMensagemObrigatoria.TextSize = New System.Drawing.Size(171, 13)
        '
        'lciPnlBaseDeCalculo
        '
        Me.lciPnlBaseDeCalculo.Control = Me.pnlBaseDeCalculo
        Me.lciPnlBaseDeCalculo.Location = New System.Drawing.Point(554, 0)
        Me.lciPnlBaseDeCalculo.MaxSize = New System.Drawing.Size(224, 224)
        Me.lciPnlBaseDeCalculo.MinSize = New System.Drawing.Size(224, 224)
        Me.lciPnlBaseDeCalculo.Name = "lciPnlBaseDeCalculo"
        Me.lciPnlBaseDeCalculo.Size = New System.Drawing.Size(226, 230)
        Me.lciPnlBaseDeCalculo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPnlBaseDeCalculo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPnlBaseDeCalculo.TextVisible = False
        '
        'lciFundoCombatePobreza
        '
        Me.lciFundoCombatePobreza.Control = Me.txtFundoCombatePobreza
        Me.lciFundoCombatePobreza.Location = New System.Drawing.Point(390, 40)
        Me.lciFundoCombatePobreza.MaxSize = New System.Drawing.Size(164, 40)
        Me.lciFundoCombatePobreza.MinSize = New System.Drawing.Size(164, 40)
        Me.lciFundoCombatePobreza.Name = "lciFundoCombatePobreza"
        Me.lciFundoCombatePobreza.Size = New System.Drawing.Size(164, 40)
        Me.lciFundoCombatePobreza.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFundoCombatePobreza.Text = "% Fundo de combate á pobreza"
        Me.lciFundoCombatePobreza.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFundoCombatePobreza.TextSize = New System.Drawing.Size(171, 13)
        '
        'lciNaturezaOperacao
        '
        Me.lciNaturezaOperacao.Control = Me.cmbNaturezaOperacao
        Me.lciNaturezaOperacao.Location = New System.Drawing.Point(186, 40)
        Me.lciNaturezaOperacao.MaxSize = New System.Drawing.Size(204, 40)
        Me.lciNaturezaOperacao.MinSize = New System.Drawing.Size(204, 40)
        Me.lciNaturezaOperacao.Name = "lciNaturezaOperacao"
        Me.lciNaturezaOperacao.Size = New System.Drawing.Size(204, 40)
        Me.lciNaturezaOperacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNaturezaOperacao.Text = "Natureza da Operação"
        Me.lciNaturezaOperacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNaturezaOperacao.TextSize = New System.Drawing.Size(171, 13)
        '
        'lciMotivoDesoneracao
        '
        Me.lciMotivoDesoneracao.Control = Me.cmbMotivoDesoneracao
        Me.lciMotivoDesoneracao.Location = New System.Drawing.Point(0, 40)
        Me.lciMotivoDesoneracao.MinSize = New System.Drawing.Size(1, 40)
        Me.lciMotivoDesoneracao.Name = "lciMotivoDesoneracao"
        Me.lciMotivoDesoneracao.Size = New System.Drawing.Size(186, 40)
        Me.lciMotivoDesoneracao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMotivoDesoneracao.Text = "Motivo da desoneração ICMS"
        Me.lciMotivoDesoneracao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciMotivoDesoneracao.TextSize = New System.Drawing.Size(171, 13)
        '
        'frm_cadastro_grupo_fiscal_Icms_20
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 250)
        Me.Controls.Add(Me.lcBase)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_cadastro_grupo_fiscal_Icms_20"
        Me.ShowInTaskbar = False
        Me.Text = "Grupo ICMS 20"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.pnlBaseDeCalculo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memMensagemObrigatoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNaturezaOperacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMotivoDesoneracao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCfopDentro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCfopFora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFundoCombatePobreza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorcentagemreducaoBC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAliquotaImposto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBaseIcms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAliquotaImposto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCfopForaEstado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCfopDentroEstado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciReducaoBaseCalculo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMensagemObrigatoria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPnlBaseDeCalculo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFundoCombatePobreza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNaturezaOperacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMotivoDesoneracao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents TaskbarAssistant1 As DevExpress.Utils.Taskbar.TaskbarAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents pnlBaseDeCalculo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents memMensagemObrigatoria As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents cmbNaturezaOperacao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbMotivoDesoneracao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCfopDentro As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCfopFora As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtFundoCombatePobreza As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPorcentagemreducaoBC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAliquotaImposto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcGrpBaseIcms As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciAliquotaImposto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFundoCombatePobreza As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCfopForaEstado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCfopDentroEstado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciReducaoBaseCalculo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciMotivoDesoneracao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciNaturezaOperacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciMensagemObrigatoria As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPnlBaseDeCalculo As DevExpress.XtraLayout.LayoutControlItem
End Class
