<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cadastro_grupo_fiscal_Icms_00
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_grupo_fiscal_Icms_00))
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.pnlBaseDeCalculo = New DevExpress.XtraEditors.PanelControl()
        Me.memMensagemObrigatoria = New DevExpress.XtraEditors.MemoEdit()
        Me.txtFundoDeCombateProbreza = New DevExpress.XtraEditors.TextEdit()
        Me.cmbNaturezaOperacao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfopFora = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfopDentro = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtAliquotaImposto = New DevExpress.XtraEditors.TextEdit()
        Me.lcGrpBaseGrupoIcms = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciAliquotaImposto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCfopDentroDoEstado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcicfopForaDoEstado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNaturezaOperacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFundoDeCombatePobreza = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMensagemNfe = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPnlBaseDeCalculo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.pnlBaseDeCalculo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memMensagemObrigatoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFundoDeCombateProbreza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNaturezaOperacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfopFora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfopDentro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAliquotaImposto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseGrupoIcms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAliquotaImposto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCfopDentroDoEstado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcicfopForaDoEstado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNaturezaOperacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFundoDeCombatePobreza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMensagemNfe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPnlBaseDeCalculo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.pnlBaseDeCalculo)
        Me.lcBase.Controls.Add(Me.memMensagemObrigatoria)
        Me.lcBase.Controls.Add(Me.txtFundoDeCombateProbreza)
        Me.lcBase.Controls.Add(Me.cmbNaturezaOperacao)
        Me.lcBase.Controls.Add(Me.cmbCfopFora)
        Me.lcBase.Controls.Add(Me.cmbCfopDentro)
        Me.lcBase.Controls.Add(Me.txtAliquotaImposto)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 0)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrpBaseGrupoIcms
        Me.lcBase.Size = New System.Drawing.Size(800, 250)
        Me.lcBase.TabIndex = 0
        Me.lcBase.Text = "LayoutControl1"
        '
        'pnlBaseDeCalculo
        '
        Me.pnlBaseDeCalculo.Appearance.BackColor = System.Drawing.Color.White
        Me.pnlBaseDeCalculo.Appearance.Options.UseBackColor = True
        Me.pnlBaseDeCalculo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBaseDeCalculo.Location = New System.Drawing.Point(566, 12)
        Me.pnlBaseDeCalculo.Name = "pnlBaseDeCalculo"
        Me.pnlBaseDeCalculo.Size = New System.Drawing.Size(220, 220)
        Me.pnlBaseDeCalculo.TabIndex = 6
        '
        'memMensagemObrigatoria
        '
        Me.memMensagemObrigatoria.Location = New System.Drawing.Point(12, 108)
        Me.memMensagemObrigatoria.Name = "memMensagemObrigatoria"
        Me.memMensagemObrigatoria.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.memMensagemObrigatoria.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.memMensagemObrigatoria.Properties.MaxLength = 500
        Me.memMensagemObrigatoria.Size = New System.Drawing.Size(550, 130)
        Me.memMensagemObrigatoria.TabIndex = 5
        '
        'txtFundoDeCombateProbreza
        '
        Me.txtFundoDeCombateProbreza.Location = New System.Drawing.Point(402, 68)
        Me.txtFundoDeCombateProbreza.Name = "txtFundoDeCombateProbreza"
        Me.txtFundoDeCombateProbreza.Properties.Appearance.Options.UseTextOptions = True
        Me.txtFundoDeCombateProbreza.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtFundoDeCombateProbreza.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFundoDeCombateProbreza.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtFundoDeCombateProbreza.Properties.MaxLength = 5
        Me.txtFundoDeCombateProbreza.Size = New System.Drawing.Size(160, 20)
        Me.txtFundoDeCombateProbreza.TabIndex = 4
        '
        'cmbNaturezaOperacao
        '
        Me.cmbNaturezaOperacao.Location = New System.Drawing.Point(12, 68)
        Me.cmbNaturezaOperacao.Name = "cmbNaturezaOperacao"
        Me.cmbNaturezaOperacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbNaturezaOperacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbNaturezaOperacao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbNaturezaOperacao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbNaturezaOperacao.Size = New System.Drawing.Size(386, 20)
        Me.cmbNaturezaOperacao.TabIndex = 3
        '
        'cmbCfopFora
        '
        Me.cmbCfopFora.Location = New System.Drawing.Point(462, 28)
        Me.cmbCfopFora.Name = "cmbCfopFora"
        Me.cmbCfopFora.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbCfopFora.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCfopFora.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCfopFora.Size = New System.Drawing.Size(100, 20)
        Me.cmbCfopFora.TabIndex = 2
        '
        'cmbCfopDentro
        '
        Me.cmbCfopDentro.Location = New System.Drawing.Point(358, 28)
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
        Me.txtAliquotaImposto.Size = New System.Drawing.Size(342, 20)
        Me.txtAliquotaImposto.TabIndex = 0
        '
        'lcGrpBaseGrupoIcms
        '
        Me.lcGrpBaseGrupoIcms.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseGrupoIcms.GroupBordersVisible = False
        Me.lcGrpBaseGrupoIcms.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciAliquotaImposto, Me.lciCfopDentroDoEstado, Me.lcicfopForaDoEstado, Me.lciNaturezaOperacao, Me.lciFundoDeCombatePobreza, Me.lciMensagemNfe, Me.lciPnlBaseDeCalculo})
        Me.lcGrpBaseGrupoIcms.Name = "lcGrpBaseGrupoIcms"
        Me.lcGrpBaseGrupoIcms.Size = New System.Drawing.Size(800, 250)
        Me.lcGrpBaseGrupoIcms.TextVisible = False
        '
        'lciAliquotaImposto
        '
        Me.lciAliquotaImposto.Control = Me.txtAliquotaImposto
        Me.lciAliquotaImposto.Location = New System.Drawing.Point(0, 0)
        Me.lciAliquotaImposto.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciAliquotaImposto.MinSize = New System.Drawing.Size(158, 40)
        Me.lciAliquotaImposto.Name = "lciAliquotaImposto"
        Me.lciAliquotaImposto.Size = New System.Drawing.Size(346, 40)
        Me.lciAliquotaImposto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciAliquotaImposto.Text = "Alíquota de imposto"
        Me.lciAliquotaImposto.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciAliquotaImposto.TextSize = New System.Drawing.Size(154, 13)
        '
        'lciCfopDentroDoEstado
        '
        Me.lciCfopDentroDoEstado.Control = Me.cmbCfopDentro
        Me.lciCfopDentroDoEstado.Location = New System.Drawing.Point(346, 0)
        Me.lciCfopDentroDoEstado.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciCfopDentroDoEstado.MinSize = New System.Drawing.Size(104, 40)
        Me.lciCfopDentroDoEstado.Name = "lciCfopDentroDoEstado"
        Me.lciCfopDentroDoEstado.Size = New System.Drawing.Size(104, 40)
        Me.lciCfopDentroDoEstado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCfopDentroDoEstado.Text = "CFOP dentro estado"
        Me.lciCfopDentroDoEstado.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCfopDentroDoEstado.TextSize = New System.Drawing.Size(154, 13)
        '
        'lcicfopForaDoEstado
        '
        Me.lcicfopForaDoEstado.Control = Me.cmbCfopFora
        Me.lcicfopForaDoEstado.Location = New System.Drawing.Point(450, 0)
        Me.lcicfopForaDoEstado.MaxSize = New System.Drawing.Size(104, 40)
        Me.lcicfopForaDoEstado.MinSize = New System.Drawing.Size(104, 40)
        Me.lcicfopForaDoEstado.Name = "lcicfopForaDoEstado"
        Me.lcicfopForaDoEstado.Size = New System.Drawing.Size(104, 40)
        Me.lcicfopForaDoEstado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcicfopForaDoEstado.Text = "CFOP fora estado"
        Me.lcicfopForaDoEstado.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcicfopForaDoEstado.TextSize = New System.Drawing.Size(154, 13)
        '
        'lciNaturezaOperacao
        '
        Me.lciNaturezaOperacao.Control = Me.cmbNaturezaOperacao
        Me.lciNaturezaOperacao.Location = New System.Drawing.Point(0, 40)
        Me.lciNaturezaOperacao.MinSize = New System.Drawing.Size(158, 40)
        Me.lciNaturezaOperacao.Name = "lciNaturezaOperacao"
        Me.lciNaturezaOperacao.Size = New System.Drawing.Size(390, 40)
        Me.lciNaturezaOperacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNaturezaOperacao.Text = "Natureza da operação"
        Me.lciNaturezaOperacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNaturezaOperacao.TextSize = New System.Drawing.Size(154, 13)
        '
        'lciFundoDeCombatePobreza
        '
        Me.lciFundoDeCombatePobreza.Control = Me.txtFundoDeCombateProbreza
        Me.lciFundoDeCombatePobreza.Location = New System.Drawing.Point(390, 40)
        Me.lciFundoDeCombatePobreza.MaxSize = New System.Drawing.Size(164, 40)
        Me.lciFundoDeCombatePobreza.MinSize = New System.Drawing.Size(164, 40)
        Me.lciFundoDeCombatePobreza.Name = "lciFundoDeCombatePobreza"
        Me.lciFundoDeCombatePobreza.Size = New System.Drawing.Size(164, 40)
        Me.lciFundoDeCombatePobreza.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFundoDeCombatePobreza.Text = "% Fundo de combate á pobreza"
        Me.lciFundoDeCombatePobreza.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFundoDeCombatePobreza.TextSize = New System.Drawing.Size(154, 13)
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
        Me.lciMensagemNfe.Text = "Mensagem obrigatória NFE"
        Me.lciMensagemNfe.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciMensagemNfe.TextSize = New System.Drawing.Size(154, 13)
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
        'frm_cadastro_grupo_fiscal_Icms_00
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 250)
        Me.Controls.Add(Me.lcBase)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_cadastro_grupo_fiscal_Icms_00"
        Me.ShowInTaskbar = False
        Me.Text = "Grupo ICMS"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.pnlBaseDeCalculo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memMensagemObrigatoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFundoDeCombateProbreza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNaturezaOperacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCfopFora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCfopDentro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAliquotaImposto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBaseGrupoIcms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAliquotaImposto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCfopDentroDoEstado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcicfopForaDoEstado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNaturezaOperacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFundoDeCombatePobreza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMensagemNfe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPnlBaseDeCalculo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBaseGrupoIcms As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents memMensagemObrigatoria As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtFundoDeCombateProbreza As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbNaturezaOperacao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCfopFora As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCfopDentro As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtAliquotaImposto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciAliquotaImposto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCfopDentroDoEstado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcicfopForaDoEstado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciNaturezaOperacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFundoDeCombatePobreza As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciMensagemNfe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pnlBaseDeCalculo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lciPnlBaseDeCalculo As DevExpress.XtraLayout.LayoutControlItem
End Class
