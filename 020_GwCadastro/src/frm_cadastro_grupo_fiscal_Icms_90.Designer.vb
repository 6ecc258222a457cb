<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_cadastro_grupo_fiscal_Icms_90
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_grupo_fiscal_Icms_90))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.txtAliquotaImposto = New DevExpress.XtraEditors.TextEdit()
        Me.memMensagemObrigatoria = New DevExpress.XtraEditors.MemoEdit()
        Me.txtFundoCombatePobreza = New DevExpress.XtraEditors.TextEdit()
        Me.cmbNaturezaOperacao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfopFora = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfopDentro = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcGrpBaseIcms = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciCfopDentro = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCfopFora = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNaturezaOperacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFundoCombatePobreza = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMensagemObrigatoria = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAliquotaImposto = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.txtAliquotaImposto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memMensagemObrigatoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFundoCombatePobreza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNaturezaOperacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfopFora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfopDentro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseIcms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCfopDentro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCfopFora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNaturezaOperacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFundoCombatePobreza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMensagemObrigatoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAliquotaImposto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.txtAliquotaImposto)
        Me.lcBase.Controls.Add(Me.memMensagemObrigatoria)
        Me.lcBase.Controls.Add(Me.txtFundoCombatePobreza)
        Me.lcBase.Controls.Add(Me.cmbNaturezaOperacao)
        Me.lcBase.Controls.Add(Me.cmbCfopFora)
        Me.lcBase.Controls.Add(Me.cmbCfopDentro)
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
        'txtAliquotaImposto
        '
        Me.txtAliquotaImposto.Location = New System.Drawing.Point(12, 28)
        Me.txtAliquotaImposto.Name = "txtAliquotaImposto"
        Me.txtAliquotaImposto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAliquotaImposto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAliquotaImposto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAliquotaImposto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAliquotaImposto.Size = New System.Drawing.Size(200, 20)
        Me.txtAliquotaImposto.TabIndex = 9
        '
        'memMensagemObrigatoria
        '
        Me.memMensagemObrigatoria.Location = New System.Drawing.Point(12, 108)
        Me.memMensagemObrigatoria.Name = "memMensagemObrigatoria"
        Me.memMensagemObrigatoria.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.memMensagemObrigatoria.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.memMensagemObrigatoria.Properties.MaxLength = 500
        Me.memMensagemObrigatoria.Size = New System.Drawing.Size(386, 130)
        Me.memMensagemObrigatoria.TabIndex = 8
        '
        'txtFundoCombatePobreza
        '
        Me.txtFundoCombatePobreza.Location = New System.Drawing.Point(216, 68)
        Me.txtFundoCombatePobreza.Name = "txtFundoCombatePobreza"
        Me.txtFundoCombatePobreza.Properties.Appearance.Options.UseTextOptions = True
        Me.txtFundoCombatePobreza.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtFundoCombatePobreza.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFundoCombatePobreza.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtFundoCombatePobreza.Properties.MaxLength = 5
        Me.txtFundoCombatePobreza.Size = New System.Drawing.Size(160, 20)
        Me.txtFundoCombatePobreza.TabIndex = 7
        '
        'cmbNaturezaOperacao
        '
        Me.cmbNaturezaOperacao.Location = New System.Drawing.Point(12, 68)
        Me.cmbNaturezaOperacao.Name = "cmbNaturezaOperacao"
        Me.cmbNaturezaOperacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbNaturezaOperacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbNaturezaOperacao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbNaturezaOperacao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbNaturezaOperacao.Size = New System.Drawing.Size(200, 20)
        Me.cmbNaturezaOperacao.TabIndex = 6
        '
        'cmbCfopFora
        '
        Me.cmbCfopFora.Location = New System.Drawing.Point(359, 28)
        Me.cmbCfopFora.Name = "cmbCfopFora"
        Me.cmbCfopFora.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbCfopFora.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCfopFora.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCfopFora.Size = New System.Drawing.Size(139, 20)
        Me.cmbCfopFora.TabIndex = 5
        '
        'cmbCfopDentro
        '
        Me.cmbCfopDentro.Location = New System.Drawing.Point(216, 28)
        Me.cmbCfopDentro.Name = "cmbCfopDentro"
        Me.cmbCfopDentro.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbCfopDentro.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCfopDentro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCfopDentro.Size = New System.Drawing.Size(139, 20)
        Me.cmbCfopDentro.TabIndex = 4
        '
        'lcGrpBaseIcms
        '
        Me.lcGrpBaseIcms.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseIcms.GroupBordersVisible = False
        Me.lcGrpBaseIcms.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.lciCfopDentro, Me.lciCfopFora, Me.lciNaturezaOperacao, Me.lciFundoCombatePobreza, Me.lciMensagemObrigatoria, Me.lciAliquotaImposto})
        Me.lcGrpBaseIcms.Name = "lcGrpBaseIcms"
        Me.lcGrpBaseIcms.Size = New System.Drawing.Size(800, 250)
        Me.lcGrpBaseIcms.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(390, 80)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(390, 150)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciCfopDentro
        '
        Me.lciCfopDentro.Control = Me.cmbCfopDentro
        Me.lciCfopDentro.Location = New System.Drawing.Point(204, 0)
        Me.lciCfopDentro.MaxSize = New System.Drawing.Size(143, 40)
        Me.lciCfopDentro.MinSize = New System.Drawing.Size(104, 40)
        Me.lciCfopDentro.Name = "lciCfopDentro"
        Me.lciCfopDentro.Size = New System.Drawing.Size(143, 40)
        Me.lciCfopDentro.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCfopDentro.Text = "CFOP dentro estado"
        Me.lciCfopDentro.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCfopDentro.TextSize = New System.Drawing.Size(139, 13)
        '
        'lciCfopFora
        '
        Me.lciCfopFora.Control = Me.cmbCfopFora
        Me.lciCfopFora.Location = New System.Drawing.Point(347, 0)
        Me.lciCfopFora.MaxSize = New System.Drawing.Size(143, 40)
        Me.lciCfopFora.MinSize = New System.Drawing.Size(104, 40)
        Me.lciCfopFora.Name = "lciCfopFora"
        Me.lciCfopFora.Size = New System.Drawing.Size(433, 40)
        Me.lciCfopFora.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCfopFora.Text = "CFOP fora estado"
        Me.lciCfopFora.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCfopFora.TextSize = New System.Drawing.Size(139, 13)
        '
        'lciNaturezaOperacao
        '
        Me.lciNaturezaOperacao.Control = Me.cmbNaturezaOperacao
        Me.lciNaturezaOperacao.Location = New System.Drawing.Point(0, 40)
        Me.lciNaturezaOperacao.MaxSize = New System.Drawing.Size(204, 40)
        Me.lciNaturezaOperacao.MinSize = New System.Drawing.Size(204, 40)
        Me.lciNaturezaOperacao.Name = "lciNaturezaOperacao"
        Me.lciNaturezaOperacao.Size = New System.Drawing.Size(204, 40)
        Me.lciNaturezaOperacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNaturezaOperacao.Text = "Natureza da Operação"
        Me.lciNaturezaOperacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNaturezaOperacao.TextSize = New System.Drawing.Size(139, 13)
        '
        'lciFundoCombatePobreza
        '
        Me.lciFundoCombatePobreza.Control = Me.txtFundoCombatePobreza
        Me.lciFundoCombatePobreza.Location = New System.Drawing.Point(204, 40)
        Me.lciFundoCombatePobreza.MaxSize = New System.Drawing.Size(164, 40)
        Me.lciFundoCombatePobreza.MinSize = New System.Drawing.Size(164, 40)
        Me.lciFundoCombatePobreza.Name = "lciFundoCombatePobreza"
        Me.lciFundoCombatePobreza.Size = New System.Drawing.Size(576, 40)
        Me.lciFundoCombatePobreza.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFundoCombatePobreza.Text = "% Fundo combate à pobreza"
        Me.lciFundoCombatePobreza.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFundoCombatePobreza.TextSize = New System.Drawing.Size(139, 13)
        '
        'lciMensagemObrigatoria
        '
        Me.lciMensagemObrigatoria.Control = Me.memMensagemObrigatoria
        Me.lciMensagemObrigatoria.Location = New System.Drawing.Point(0, 80)
        Me.lciMensagemObrigatoria.MinSize = New System.Drawing.Size(143, 36)
        Me.lciMensagemObrigatoria.Name = "lciMensagemObrigatoria"
        Me.lciMensagemObrigatoria.Size = New System.Drawing.Size(390, 150)
        Me.lciMensagemObrigatoria.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMensagemObrigatoria.Text = "Mensagem obrigatória NFE"
        Me.lciMensagemObrigatoria.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciMensagemObrigatoria.TextSize = New System.Drawing.Size(139, 13)
        '
        'lciAliquotaImposto
        '
        Me.lciAliquotaImposto.Control = Me.txtAliquotaImposto
        Me.lciAliquotaImposto.Location = New System.Drawing.Point(0, 0)
        Me.lciAliquotaImposto.MaxSize = New System.Drawing.Size(204, 40)
        Me.lciAliquotaImposto.MinSize = New System.Drawing.Size(204, 40)
        Me.lciAliquotaImposto.Name = "lciAliquotaImposto"
        Me.lciAliquotaImposto.Size = New System.Drawing.Size(204, 40)
        Me.lciAliquotaImposto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciAliquotaImposto.Text = "Alíquota Imposto"
        Me.lciAliquotaImposto.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciAliquotaImposto.TextSize = New System.Drawing.Size(139, 13)
        '
        'frm_cadastro_grupo_fiscal_Icms_90
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 250)
        Me.Controls.Add(Me.lcBase)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_cadastro_grupo_fiscal_Icms_90"
        Me.ShowInTaskbar = False
        Me.Text = "Grupo ICMS 90"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.txtAliquotaImposto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memMensagemObrigatoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFundoCombatePobreza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNaturezaOperacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCfopFora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCfopDentro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBaseIcms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCfopDentro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCfopFora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNaturezaOperacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFundoCombatePobreza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMensagemObrigatoria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAliquotaImposto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBaseIcms As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents cmbCfopFora As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCfopDentro As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciCfopDentro As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCfopFora As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtFundoCombatePobreza As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbNaturezaOperacao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciNaturezaOperacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFundoCombatePobreza As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents memMensagemObrigatoria As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lciMensagemObrigatoria As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtAliquotaImposto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciAliquotaImposto As DevExpress.XtraLayout.LayoutControlItem
End Class
