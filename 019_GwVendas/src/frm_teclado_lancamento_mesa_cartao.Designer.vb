<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_teclado_lancamento_mesa_cartao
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
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.pnlPosicao = New System.Windows.Forms.Panel()
        Me.txtPosicao = New DevExpress.XtraEditors.TextEdit()
        Me.pnlCodigoAtendente = New System.Windows.Forms.Panel()
        Me.txtCodigoAtendente = New DevExpress.XtraEditors.TextEdit()
        Me.pnlMesa = New System.Windows.Forms.Panel()
        Me.txtMesa = New DevExpress.XtraEditors.TextEdit()
        Me.pnlCartao = New System.Windows.Forms.Panel()
        Me.txtCartao = New DevExpress.XtraEditors.TextEdit()
        Me.pnlCodigo = New System.Windows.Forms.Panel()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.pnlSenha = New System.Windows.Forms.Panel()
        Me.txtSenha = New DevExpress.XtraEditors.TextEdit()
        Me.pcTeclado = New DevExpress.XtraEditors.PanelControl()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciSenha = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCodigo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCartao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMesa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciPosicao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCodigoAtendente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTeclado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LcBaseCabecalho = New DevExpress.XtraLayout.LayoutControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnFechar = New DevExpress.XtraEditors.SimpleButton()
        Me.lcGrpBaseCabecalho = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnNovo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnConfirma = New DevExpress.XtraEditors.SimpleButton()
        Me.lcGrpBaseRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnConfirma = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnNovo = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        Me.pnlPosicao.SuspendLayout()
        CType(Me.txtPosicao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCodigoAtendente.SuspendLayout()
        CType(Me.txtCodigoAtendente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMesa.SuspendLayout()
        CType(Me.txtMesa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCartao.SuspendLayout()
        CType(Me.txtCartao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCodigo.SuspendLayout()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSenha.SuspendLayout()
        CType(Me.txtSenha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSenha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCodigo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMesa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPosicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCodigoAtendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LcBaseCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LcBaseCabecalho.SuspendLayout()
        CType(Me.lcGrpBaseCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcGrpBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnConfirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.pnlPosicao)
        Me.lcBase.Controls.Add(Me.pnlCodigoAtendente)
        Me.lcBase.Controls.Add(Me.pnlMesa)
        Me.lcBase.Controls.Add(Me.pnlCartao)
        Me.lcBase.Controls.Add(Me.pnlCodigo)
        Me.lcBase.Controls.Add(Me.pnlSenha)
        Me.lcBase.Controls.Add(Me.pcTeclado)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(561, 324, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(471, 436)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'pnlPosicao
        '
        Me.pnlPosicao.BackgroundImage = Global.GwVendas.My.Resources.Resources.fundoTextBase202
        Me.pnlPosicao.Controls.Add(Me.txtPosicao)
        Me.pnlPosicao.Location = New System.Drawing.Point(35, 281)
        Me.pnlPosicao.MaximumSize = New System.Drawing.Size(130, 50)
        Me.pnlPosicao.MinimumSize = New System.Drawing.Size(130, 50)
        Me.pnlPosicao.Name = "pnlPosicao"
        Me.pnlPosicao.Size = New System.Drawing.Size(130, 50)
        Me.pnlPosicao.TabIndex = 8
        '
        'txtPosicao
        '
        Me.txtPosicao.EnterMoveNextControl = True
        Me.txtPosicao.Location = New System.Drawing.Point(2, 0)
        Me.txtPosicao.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtPosicao.MinimumSize = New System.Drawing.Size(127, 48)
        Me.txtPosicao.Name = "txtPosicao"
        Me.txtPosicao.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPosicao.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtPosicao.Properties.Appearance.Options.UseFont = True
        Me.txtPosicao.Properties.Appearance.Options.UseForeColor = True
        Me.txtPosicao.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPosicao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPosicao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtPosicao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPosicao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPosicao.Properties.MaxLength = 4
        Me.txtPosicao.Size = New System.Drawing.Size(127, 48)
        Me.txtPosicao.TabIndex = 9
        '
        'pnlCodigoAtendente
        '
        Me.pnlCodigoAtendente.BackgroundImage = Global.GwVendas.My.Resources.Resources.fundoTextBase202
        Me.pnlCodigoAtendente.Controls.Add(Me.txtCodigoAtendente)
        Me.pnlCodigoAtendente.Location = New System.Drawing.Point(35, 363)
        Me.pnlCodigoAtendente.MaximumSize = New System.Drawing.Size(130, 50)
        Me.pnlCodigoAtendente.MinimumSize = New System.Drawing.Size(130, 50)
        Me.pnlCodigoAtendente.Name = "pnlCodigoAtendente"
        Me.pnlCodigoAtendente.Size = New System.Drawing.Size(130, 50)
        Me.pnlCodigoAtendente.TabIndex = 10
        '
        'txtCodigoAtendente
        '
        Me.txtCodigoAtendente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCodigoAtendente.Location = New System.Drawing.Point(1, 0)
        Me.txtCodigoAtendente.MaximumSize = New System.Drawing.Size(0, 48)
        Me.txtCodigoAtendente.MinimumSize = New System.Drawing.Size(127, 48)
        Me.txtCodigoAtendente.Name = "txtCodigoAtendente"
        Me.txtCodigoAtendente.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoAtendente.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtCodigoAtendente.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoAtendente.Properties.Appearance.Options.UseForeColor = True
        Me.txtCodigoAtendente.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodigoAtendente.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCodigoAtendente.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtCodigoAtendente.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoAtendente.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodigoAtendente.Size = New System.Drawing.Size(127, 48)
        Me.txtCodigoAtendente.TabIndex = 11
        '
        'pnlMesa
        '
        Me.pnlMesa.BackgroundImage = Global.GwVendas.My.Resources.Resources.fundoTextBase202
        Me.pnlMesa.Controls.Add(Me.txtMesa)
        Me.pnlMesa.Location = New System.Drawing.Point(35, 199)
        Me.pnlMesa.MaximumSize = New System.Drawing.Size(130, 50)
        Me.pnlMesa.MinimumSize = New System.Drawing.Size(130, 50)
        Me.pnlMesa.Name = "pnlMesa"
        Me.pnlMesa.Size = New System.Drawing.Size(130, 50)
        Me.pnlMesa.TabIndex = 6
        '
        'txtMesa
        '
        Me.txtMesa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMesa.EnterMoveNextControl = True
        Me.txtMesa.Location = New System.Drawing.Point(2, 0)
        Me.txtMesa.MaximumSize = New System.Drawing.Size(0, 47)
        Me.txtMesa.MinimumSize = New System.Drawing.Size(127, 47)
        Me.txtMesa.Name = "txtMesa"
        Me.txtMesa.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMesa.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtMesa.Properties.Appearance.Options.UseFont = True
        Me.txtMesa.Properties.Appearance.Options.UseForeColor = True
        Me.txtMesa.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMesa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtMesa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtMesa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMesa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtMesa.Properties.MaxLength = 10
        Me.txtMesa.Size = New System.Drawing.Size(127, 47)
        Me.txtMesa.TabIndex = 7
        '
        'pnlCartao
        '
        Me.pnlCartao.BackgroundImage = Global.GwVendas.My.Resources.Resources.fundoTextBase202
        Me.pnlCartao.Controls.Add(Me.txtCartao)
        Me.pnlCartao.Location = New System.Drawing.Point(35, 117)
        Me.pnlCartao.MaximumSize = New System.Drawing.Size(130, 50)
        Me.pnlCartao.MinimumSize = New System.Drawing.Size(130, 50)
        Me.pnlCartao.Name = "pnlCartao"
        Me.pnlCartao.Size = New System.Drawing.Size(130, 50)
        Me.pnlCartao.TabIndex = 4
        '
        'txtCartao
        '
        Me.txtCartao.EnterMoveNextControl = True
        Me.txtCartao.Location = New System.Drawing.Point(2, 0)
        Me.txtCartao.MaximumSize = New System.Drawing.Size(0, 47)
        Me.txtCartao.MinimumSize = New System.Drawing.Size(127, 47)
        Me.txtCartao.Name = "txtCartao"
        Me.txtCartao.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCartao.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtCartao.Properties.Appearance.Options.UseFont = True
        Me.txtCartao.Properties.Appearance.Options.UseForeColor = True
        Me.txtCartao.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCartao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCartao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtCartao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCartao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCartao.Properties.MaxLength = 13
        Me.txtCartao.Size = New System.Drawing.Size(127, 47)
        Me.txtCartao.TabIndex = 5
        '
        'pnlCodigo
        '
        Me.pnlCodigo.BackgroundImage = Global.GwVendas.My.Resources.Resources.CodigoUnfocused175X50
        Me.pnlCodigo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlCodigo.Controls.Add(Me.txtCodigo)
        Me.pnlCodigo.Location = New System.Drawing.Point(35, 10)
        Me.pnlCodigo.MaximumSize = New System.Drawing.Size(175, 0)
        Me.pnlCodigo.MinimumSize = New System.Drawing.Size(175, 0)
        Me.pnlCodigo.Name = "pnlCodigo"
        Me.pnlCodigo.Size = New System.Drawing.Size(175, 54)
        Me.pnlCodigo.TabIndex = 0
        '
        'txtCodigo
        '
        Me.txtCodigo.EditValue = ""
        Me.txtCodigo.Location = New System.Drawing.Point(5, 2)
        Me.txtCodigo.MaximumSize = New System.Drawing.Size(0, 48)
        Me.txtCodigo.MinimumSize = New System.Drawing.Size(139, 48)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.txtCodigo.Properties.Appearance.Options.UseBackColor = True
        Me.txtCodigo.Properties.Appearance.Options.UseFont = True
        Me.txtCodigo.Properties.Appearance.Options.UseForeColor = True
        Me.txtCodigo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodigo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCodigo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodigo.Properties.NullValuePrompt = "Código"
        Me.txtCodigo.Properties.NullValuePromptShowForEmptyValue = True
        Me.txtCodigo.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtCodigo.Size = New System.Drawing.Size(139, 48)
        Me.txtCodigo.TabIndex = 1
        '
        'pnlSenha
        '
        Me.pnlSenha.BackgroundImage = Global.GwVendas.My.Resources.Resources.SenhaUnfocused175X50
        Me.pnlSenha.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlSenha.Controls.Add(Me.txtSenha)
        Me.pnlSenha.Location = New System.Drawing.Point(235, 10)
        Me.pnlSenha.MaximumSize = New System.Drawing.Size(175, 0)
        Me.pnlSenha.MinimumSize = New System.Drawing.Size(175, 0)
        Me.pnlSenha.Name = "pnlSenha"
        Me.pnlSenha.Size = New System.Drawing.Size(175, 54)
        Me.pnlSenha.TabIndex = 2
        '
        'txtSenha
        '
        Me.txtSenha.Location = New System.Drawing.Point(7, 2)
        Me.txtSenha.MaximumSize = New System.Drawing.Size(0, 48)
        Me.txtSenha.MinimumSize = New System.Drawing.Size(139, 48)
        Me.txtSenha.Name = "txtSenha"
        Me.txtSenha.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.txtSenha.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSenha.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.txtSenha.Properties.Appearance.Options.UseBackColor = True
        Me.txtSenha.Properties.Appearance.Options.UseFont = True
        Me.txtSenha.Properties.Appearance.Options.UseForeColor = True
        Me.txtSenha.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSenha.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtSenha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtSenha.Properties.NullValuePrompt = "Senha"
        Me.txtSenha.Properties.NullValuePromptShowForEmptyValue = True
        Me.txtSenha.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSenha.Size = New System.Drawing.Size(139, 48)
        Me.txtSenha.TabIndex = 3
        '
        'pcTeclado
        '
        Me.pcTeclado.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.pcTeclado.Appearance.Options.UseBackColor = True
        Me.pcTeclado.Location = New System.Drawing.Point(202, 89)
        Me.pcTeclado.MaximumSize = New System.Drawing.Size(238, 224)
        Me.pcTeclado.MinimumSize = New System.Drawing.Size(238, 224)
        Me.pcTeclado.Name = "pcTeclado"
        Me.pcTeclado.Size = New System.Drawing.Size(238, 224)
        Me.pcTeclado.TabIndex = 15
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciSenha, Me.lciCodigo, Me.lciCartao, Me.lciMesa, Me.EmptySpaceItem1, Me.lciPosicao, Me.lciCodigoAtendente, Me.lciTeclado, Me.EmptySpaceItem2})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(471, 436)
        Me.lcgBase.TextVisible = False
        '
        'lciSenha
        '
        Me.lciSenha.Control = Me.pnlSenha
        Me.lciSenha.Location = New System.Drawing.Point(200, 0)
        Me.lciSenha.MaxSize = New System.Drawing.Size(0, 54)
        Me.lciSenha.MinSize = New System.Drawing.Size(104, 54)
        Me.lciSenha.Name = "lciSenha"
        Me.lciSenha.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 0, 0, 0)
        Me.lciSenha.Size = New System.Drawing.Size(251, 54)
        Me.lciSenha.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSenha.TextSize = New System.Drawing.Size(0, 0)
        Me.lciSenha.TextVisible = False
        '
        'lciCodigo
        '
        Me.lciCodigo.Control = Me.pnlCodigo
        Me.lciCodigo.Location = New System.Drawing.Point(0, 0)
        Me.lciCodigo.MaxSize = New System.Drawing.Size(0, 54)
        Me.lciCodigo.MinSize = New System.Drawing.Size(1, 54)
        Me.lciCodigo.Name = "lciCodigo"
        Me.lciCodigo.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 0, 0, 0)
        Me.lciCodigo.Size = New System.Drawing.Size(200, 54)
        Me.lciCodigo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCodigo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciCodigo.TextVisible = False
        '
        'lciCartao
        '
        Me.lciCartao.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCartao.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciCartao.AppearanceItemCaption.Options.UseFont = True
        Me.lciCartao.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciCartao.Control = Me.pnlCartao
        Me.lciCartao.FillControlToClientArea = False
        Me.lciCartao.Location = New System.Drawing.Point(0, 79)
        Me.lciCartao.MaxSize = New System.Drawing.Size(0, 82)
        Me.lciCartao.MinSize = New System.Drawing.Size(58, 82)
        Me.lciCartao.Name = "lciCartao"
        Me.lciCartao.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 0, 10, 0)
        Me.lciCartao.Size = New System.Drawing.Size(191, 82)
        Me.lciCartao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCartao.Text = "Cartão"
        Me.lciCartao.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciCartao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCartao.TextSize = New System.Drawing.Size(102, 13)
        Me.lciCartao.TextToControlDistance = 5
        '
        'lciMesa
        '
        Me.lciMesa.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciMesa.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciMesa.AppearanceItemCaption.Options.UseFont = True
        Me.lciMesa.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciMesa.Control = Me.pnlMesa
        Me.lciMesa.FillControlToClientArea = False
        Me.lciMesa.Location = New System.Drawing.Point(0, 161)
        Me.lciMesa.MaxSize = New System.Drawing.Size(0, 82)
        Me.lciMesa.MinSize = New System.Drawing.Size(179, 82)
        Me.lciMesa.Name = "lciMesa"
        Me.lciMesa.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 0, 10, 0)
        Me.lciMesa.Size = New System.Drawing.Size(191, 82)
        Me.lciMesa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMesa.Text = "Mesa"
        Me.lciMesa.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciMesa.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciMesa.TextSize = New System.Drawing.Size(102, 13)
        Me.lciMesa.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.AppearanceItemCaption.BackColor = System.Drawing.Color.Green
        Me.EmptySpaceItem1.AppearanceItemCaption.Options.UseBackColor = True
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 54)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 25)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 25)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(451, 25)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciPosicao
        '
        Me.lciPosicao.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciPosicao.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciPosicao.AppearanceItemCaption.Options.UseFont = True
        Me.lciPosicao.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciPosicao.Control = Me.pnlPosicao
        Me.lciPosicao.FillControlToClientArea = False
        Me.lciPosicao.Location = New System.Drawing.Point(0, 243)
        Me.lciPosicao.MaxSize = New System.Drawing.Size(0, 82)
        Me.lciPosicao.MinSize = New System.Drawing.Size(106, 82)
        Me.lciPosicao.Name = "lciPosicao"
        Me.lciPosicao.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 0, 10, 0)
        Me.lciPosicao.Size = New System.Drawing.Size(191, 82)
        Me.lciPosicao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPosicao.Text = "Posição"
        Me.lciPosicao.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciPosicao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPosicao.TextSize = New System.Drawing.Size(102, 13)
        Me.lciPosicao.TextToControlDistance = 5
        '
        'lciCodigoAtendente
        '
        Me.lciCodigoAtendente.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCodigoAtendente.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciCodigoAtendente.AppearanceItemCaption.Options.UseFont = True
        Me.lciCodigoAtendente.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciCodigoAtendente.Control = Me.pnlCodigoAtendente
        Me.lciCodigoAtendente.FillControlToClientArea = False
        Me.lciCodigoAtendente.Location = New System.Drawing.Point(0, 325)
        Me.lciCodigoAtendente.MaxSize = New System.Drawing.Size(0, 82)
        Me.lciCodigoAtendente.MinSize = New System.Drawing.Size(106, 82)
        Me.lciCodigoAtendente.Name = "lciCodigoAtendente"
        Me.lciCodigoAtendente.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 0, 10, 0)
        Me.lciCodigoAtendente.Size = New System.Drawing.Size(191, 91)
        Me.lciCodigoAtendente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCodigoAtendente.Text = "Atendente"
        Me.lciCodigoAtendente.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciCodigoAtendente.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCodigoAtendente.TextSize = New System.Drawing.Size(102, 13)
        Me.lciCodigoAtendente.TextToControlDistance = 5
        '
        'lciTeclado
        '
        Me.lciTeclado.AppearanceItemCaption.BorderColor = System.Drawing.Color.Black
        Me.lciTeclado.AppearanceItemCaption.Options.UseBorderColor = True
        Me.lciTeclado.Control = Me.pcTeclado
        Me.lciTeclado.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciTeclado.FillControlToClientArea = False
        Me.lciTeclado.Location = New System.Drawing.Point(192, 79)
        Me.lciTeclado.MaxSize = New System.Drawing.Size(0, 224)
        Me.lciTeclado.MinSize = New System.Drawing.Size(242, 224)
        Me.lciTeclado.Name = "lciTeclado"
        Me.lciTeclado.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 20, 0, 0)
        Me.lciTeclado.Size = New System.Drawing.Size(259, 337)
        Me.lciTeclado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTeclado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTeclado.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(191, 79)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(1, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(1, 337)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LcBaseCabecalho
        '
        Me.LcBaseCabecalho.AllowCustomization = False
        Me.LcBaseCabecalho.Controls.Add(Me.LabelControl1)
        Me.LcBaseCabecalho.Controls.Add(Me.btnFechar)
        Me.LcBaseCabecalho.Dock = System.Windows.Forms.DockStyle.Top
        Me.LcBaseCabecalho.Location = New System.Drawing.Point(0, 0)
        Me.LcBaseCabecalho.MaximumSize = New System.Drawing.Size(0, 80)
        Me.LcBaseCabecalho.MinimumSize = New System.Drawing.Size(0, 80)
        Me.LcBaseCabecalho.Name = "LcBaseCabecalho"
        Me.LcBaseCabecalho.OptionsFocus.EnableAutoTabOrder = False
        Me.LcBaseCabecalho.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LcBaseCabecalho.Root = Me.lcGrpBaseCabecalho
        Me.LcBaseCabecalho.Size = New System.Drawing.Size(471, 80)
        Me.LcBaseCabecalho.TabIndex = 3
        Me.LcBaseCabecalho.Text = "LayoutControl1"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl1.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.TituloDesconto
        Me.LabelControl1.Location = New System.Drawing.Point(-2, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(403, 80)
        Me.LabelControl1.TabIndex = 5
        Me.LabelControl1.Text = "   Lançamento"
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFechar.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.fecharForm40x40
        Me.btnFechar.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnFechar.Location = New System.Drawing.Point(401, 0)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(70, 80)
        Me.btnFechar.TabIndex = 14
        '
        'lcGrpBaseCabecalho
        '
        Me.lcGrpBaseCabecalho.AppearanceGroup.BackColor = System.Drawing.Color.White
        Me.lcGrpBaseCabecalho.AppearanceGroup.Options.UseBackColor = True
        Me.lcGrpBaseCabecalho.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseCabecalho.GroupBordersVisible = False
        Me.lcGrpBaseCabecalho.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.lcGrpBaseCabecalho.Name = "lcGrpBaseCabecalho"
        Me.lcGrpBaseCabecalho.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcGrpBaseCabecalho.Size = New System.Drawing.Size(471, 80)
        Me.lcGrpBaseCabecalho.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnFechar
        Me.LayoutControlItem1.Location = New System.Drawing.Point(401, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.LabelControl1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 80)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(-2, 0, 0, 0)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(401, 80)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.Controls.Add(Me.btnNovo)
        Me.lcBaseRodape.Controls.Add(Me.btnConfirma)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 516)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcGrpBaseRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(471, 80)
        Me.lcBaseRodape.TabIndex = 4
        Me.lcBaseRodape.Text = "LayoutControl2"
        '
        'btnNovo
        '
        Me.btnNovo.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNovo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnNovo.Appearance.Options.UseFont = True
        Me.btnNovo.Appearance.Options.UseForeColor = True
        Me.btnNovo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnNovo.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.novoPadrao32x32
        Me.btnNovo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnNovo.Location = New System.Drawing.Point(165, 0)
        Me.btnNovo.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.Size = New System.Drawing.Size(70, 80)
        Me.btnNovo.TabIndex = 13
        Me.btnNovo.Text = "Novo"
        '
        'btnConfirma
        '
        Me.btnConfirma.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfirma.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnConfirma.Appearance.Options.UseFont = True
        Me.btnConfirma.Appearance.Options.UseForeColor = True
        Me.btnConfirma.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnConfirma.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.finalizaPadrao32x32
        Me.btnConfirma.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnConfirma.Location = New System.Drawing.Point(235, 0)
        Me.btnConfirma.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnConfirma.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnConfirma.Name = "btnConfirma"
        Me.btnConfirma.Size = New System.Drawing.Size(70, 80)
        Me.btnConfirma.TabIndex = 12
        Me.btnConfirma.Text = "Confirma"
        '
        'lcGrpBaseRodape
        '
        Me.lcGrpBaseRodape.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcGrpBaseRodape.AppearanceGroup.Options.UseBackColor = True
        Me.lcGrpBaseRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseRodape.GroupBordersVisible = False
        Me.lcGrpBaseRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnConfirma, Me.lciBtnNovo})
        Me.lcGrpBaseRodape.Name = "lcGrpBaseRodape"
        Me.lcGrpBaseRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcGrpBaseRodape.Size = New System.Drawing.Size(471, 80)
        Me.lcGrpBaseRodape.TextVisible = False
        '
        'lciBtnConfirma
        '
        Me.lciBtnConfirma.Control = Me.btnConfirma
        Me.lciBtnConfirma.ControlAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lciBtnConfirma.FillControlToClientArea = False
        Me.lciBtnConfirma.Location = New System.Drawing.Point(235, 0)
        Me.lciBtnConfirma.MinSize = New System.Drawing.Size(81, 26)
        Me.lciBtnConfirma.Name = "lciBtnConfirma"
        Me.lciBtnConfirma.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnConfirma.Size = New System.Drawing.Size(236, 80)
        Me.lciBtnConfirma.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnConfirma.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnConfirma.TextVisible = False
        '
        'lciBtnNovo
        '
        Me.lciBtnNovo.Control = Me.btnNovo
        Me.lciBtnNovo.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.lciBtnNovo.FillControlToClientArea = False
        Me.lciBtnNovo.Location = New System.Drawing.Point(0, 0)
        Me.lciBtnNovo.MinSize = New System.Drawing.Size(81, 26)
        Me.lciBtnNovo.Name = "lciBtnNovo"
        Me.lciBtnNovo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnNovo.Size = New System.Drawing.Size(235, 80)
        Me.lciBtnNovo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnNovo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnNovo.TextVisible = False
        '
        'frm_teclado_lancamento_mesa_cartao
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(471, 596)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.Controls.Add(Me.LcBaseCabecalho)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(471, 1000)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(471, 435)
        Me.Name = "frm_teclado_lancamento_mesa_cartao"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lançamento"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        Me.pnlPosicao.ResumeLayout(False)
        CType(Me.txtPosicao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCodigoAtendente.ResumeLayout(False)
        CType(Me.txtCodigoAtendente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMesa.ResumeLayout(False)
        CType(Me.txtMesa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCartao.ResumeLayout(False)
        CType(Me.txtCartao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCodigo.ResumeLayout(False)
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSenha.ResumeLayout(False)
        CType(Me.txtSenha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSenha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCodigo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCartao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMesa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPosicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCodigoAtendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LcBaseCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LcBaseCabecalho.ResumeLayout(False)
        CType(Me.lcGrpBaseCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcGrpBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnConfirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtPosicao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMesa As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCartao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSenha As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCodigo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pcTeclado As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lciTeclado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtCodigoAtendente As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LcBaseCabecalho As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBaseCabecalho As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBaseRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnFechar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pnlCodigo As System.Windows.Forms.Panel
    Friend WithEvents pnlSenha As System.Windows.Forms.Panel
    Friend WithEvents lciSenha As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCodigo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pnlCartao As System.Windows.Forms.Panel
    Friend WithEvents lciCartao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pnlMesa As System.Windows.Forms.Panel
    Friend WithEvents lciMesa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pnlCodigoAtendente As System.Windows.Forms.Panel
    Friend WithEvents lciCodigoAtendente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pnlPosicao As System.Windows.Forms.Panel
    Friend WithEvents lciPosicao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnConfirma As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnConfirma As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnNovo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnNovo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
