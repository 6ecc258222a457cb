<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_fechamento_conta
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

    'Requerido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_fechamento_conta))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.chkTodasPosicoes = New DevExpress.XtraEditors.CheckEdit()
        Me.pcPosicao = New System.Windows.Forms.Panel()
        Me.txtPosicao = New DevExpress.XtraEditors.TextEdit()
        Me.pnlCodigoAtendente = New System.Windows.Forms.Panel()
        Me.txtCodigoAtendente = New DevExpress.XtraEditors.TextEdit()
        Me.pnlQtdPessoas = New System.Windows.Forms.Panel()
        Me.txtQtdPessoas = New DevExpress.XtraEditors.TextEdit()
        Me.pnlMesaCartao = New System.Windows.Forms.Panel()
        Me.txtMesa = New DevExpress.XtraEditors.TextEdit()
        Me.pcTeclado = New DevExpress.XtraEditors.PanelControl()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTeclado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMesaCartao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNumeroPessoas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCodigoAtendente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPosicao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPosicaoTodos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTitulo = New DevExpress.XtraEditors.LabelControl()
        Me.lcBaseGrpTitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciLblTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnNovo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSemServico = New DevExpress.XtraEditors.SimpleButton()
        Me.btnServico = New DevExpress.XtraEditors.SimpleButton()
        Me.lcBaseGrpRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnNovo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFecharComServico = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFecharSemServico = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.chkTodasPosicoes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcPosicao.SuspendLayout()
        CType(Me.txtPosicao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCodigoAtendente.SuspendLayout()
        CType(Me.txtCodigoAtendente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlQtdPessoas.SuspendLayout()
        CType(Me.txtQtdPessoas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMesaCartao.SuspendLayout()
        CType(Me.txtMesa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMesaCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNumeroPessoas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCodigoAtendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPosicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPosicaoTodos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseTitulo.SuspendLayout()
        CType(Me.lcBaseGrpTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.lcBaseGrpRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFecharComServico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFecharSemServico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.chkTodasPosicoes)
        Me.lcBase.Controls.Add(Me.pcPosicao)
        Me.lcBase.Controls.Add(Me.pnlCodigoAtendente)
        Me.lcBase.Controls.Add(Me.pnlQtdPessoas)
        Me.lcBase.Controls.Add(Me.pnlMesaCartao)
        Me.lcBase.Controls.Add(Me.pcTeclado)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 84)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(471, 417)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'chkTodasPosicoes
        '
        Me.chkTodasPosicoes.Location = New System.Drawing.Point(36, 176)
        Me.chkTodasPosicoes.MaximumSize = New System.Drawing.Size(0, 50)
        Me.chkTodasPosicoes.Name = "chkTodasPosicoes"
        Me.chkTodasPosicoes.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.chkTodasPosicoes.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTodasPosicoes.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.chkTodasPosicoes.Properties.Appearance.Options.UseBackColor = True
        Me.chkTodasPosicoes.Properties.Appearance.Options.UseFont = True
        Me.chkTodasPosicoes.Properties.Appearance.Options.UseForeColor = True
        Me.chkTodasPosicoes.Properties.Caption = "Todas Posições"
        Me.chkTodasPosicoes.Size = New System.Drawing.Size(126, 19)
        Me.chkTodasPosicoes.TabIndex = 6
        '
        'pcPosicao
        '
        Me.pcPosicao.BackColor = System.Drawing.Color.White
        Me.pcPosicao.Controls.Add(Me.txtPosicao)
        Me.pcPosicao.Location = New System.Drawing.Point(32, 113)
        Me.pcPosicao.MinimumSize = New System.Drawing.Size(130, 50)
        Me.pcPosicao.Name = "pcPosicao"
        Me.pcPosicao.Size = New System.Drawing.Size(130, 50)
        Me.pcPosicao.TabIndex = 11
        '
        'txtPosicao
        '
        Me.txtPosicao.Location = New System.Drawing.Point(5, 6)
        Me.txtPosicao.MaximumSize = New System.Drawing.Size(120, 38)
        Me.txtPosicao.MinimumSize = New System.Drawing.Size(120, 38)
        Me.txtPosicao.Name = "txtPosicao"
        Me.txtPosicao.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPosicao.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.txtPosicao.Properties.Appearance.Options.UseFont = True
        Me.txtPosicao.Properties.Appearance.Options.UseForeColor = True
        Me.txtPosicao.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPosicao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPosicao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtPosicao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPosicao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPosicao.Size = New System.Drawing.Size(120, 38)
        Me.txtPosicao.TabIndex = 5
        Me.txtPosicao.Visible = False
        '
        'pnlCodigoAtendente
        '
        Me.pnlCodigoAtendente.BackgroundImage = CType(resources.GetObject("pnlCodigoAtendente.BackgroundImage"), System.Drawing.Image)
        Me.pnlCodigoAtendente.Controls.Add(Me.txtCodigoAtendente)
        Me.pnlCodigoAtendente.Location = New System.Drawing.Point(32, 325)
        Me.pnlCodigoAtendente.MaximumSize = New System.Drawing.Size(130, 50)
        Me.pnlCodigoAtendente.MinimumSize = New System.Drawing.Size(130, 50)
        Me.pnlCodigoAtendente.Name = "pnlCodigoAtendente"
        Me.pnlCodigoAtendente.Size = New System.Drawing.Size(130, 50)
        Me.pnlCodigoAtendente.TabIndex = 10
        '
        'txtCodigoAtendente
        '
        Me.txtCodigoAtendente.Location = New System.Drawing.Point(5, 6)
        Me.txtCodigoAtendente.MaximumSize = New System.Drawing.Size(120, 38)
        Me.txtCodigoAtendente.MinimumSize = New System.Drawing.Size(120, 38)
        Me.txtCodigoAtendente.Name = "txtCodigoAtendente"
        Me.txtCodigoAtendente.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoAtendente.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.txtCodigoAtendente.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoAtendente.Properties.Appearance.Options.UseForeColor = True
        Me.txtCodigoAtendente.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodigoAtendente.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCodigoAtendente.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtCodigoAtendente.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoAtendente.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodigoAtendente.Size = New System.Drawing.Size(120, 38)
        Me.txtCodigoAtendente.TabIndex = 8
        '
        'pnlQtdPessoas
        '
        Me.pnlQtdPessoas.BackgroundImage = CType(resources.GetObject("pnlQtdPessoas.BackgroundImage"), System.Drawing.Image)
        Me.pnlQtdPessoas.Controls.Add(Me.txtQtdPessoas)
        Me.pnlQtdPessoas.Location = New System.Drawing.Point(32, 244)
        Me.pnlQtdPessoas.MaximumSize = New System.Drawing.Size(130, 50)
        Me.pnlQtdPessoas.MinimumSize = New System.Drawing.Size(130, 50)
        Me.pnlQtdPessoas.Name = "pnlQtdPessoas"
        Me.pnlQtdPessoas.Size = New System.Drawing.Size(130, 50)
        Me.pnlQtdPessoas.TabIndex = 9
        '
        'txtQtdPessoas
        '
        Me.txtQtdPessoas.Location = New System.Drawing.Point(5, 6)
        Me.txtQtdPessoas.MaximumSize = New System.Drawing.Size(120, 38)
        Me.txtQtdPessoas.MinimumSize = New System.Drawing.Size(120, 38)
        Me.txtQtdPessoas.Name = "txtQtdPessoas"
        Me.txtQtdPessoas.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdPessoas.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.txtQtdPessoas.Properties.Appearance.Options.UseFont = True
        Me.txtQtdPessoas.Properties.Appearance.Options.UseForeColor = True
        Me.txtQtdPessoas.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQtdPessoas.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtQtdPessoas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtQtdPessoas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQtdPessoas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtQtdPessoas.Size = New System.Drawing.Size(120, 38)
        Me.txtQtdPessoas.TabIndex = 7
        '
        'pnlMesaCartao
        '
        Me.pnlMesaCartao.BackgroundImage = CType(resources.GetObject("pnlMesaCartao.BackgroundImage"), System.Drawing.Image)
        Me.pnlMesaCartao.Controls.Add(Me.txtMesa)
        Me.pnlMesaCartao.Location = New System.Drawing.Point(32, 42)
        Me.pnlMesaCartao.MaximumSize = New System.Drawing.Size(130, 50)
        Me.pnlMesaCartao.MinimumSize = New System.Drawing.Size(130, 50)
        Me.pnlMesaCartao.Name = "pnlMesaCartao"
        Me.pnlMesaCartao.Size = New System.Drawing.Size(130, 50)
        Me.pnlMesaCartao.TabIndex = 8
        '
        'txtMesa
        '
        Me.txtMesa.Location = New System.Drawing.Point(5, 6)
        Me.txtMesa.MaximumSize = New System.Drawing.Size(120, 38)
        Me.txtMesa.MinimumSize = New System.Drawing.Size(120, 38)
        Me.txtMesa.Name = "txtMesa"
        Me.txtMesa.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMesa.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.txtMesa.Properties.Appearance.Options.UseFont = True
        Me.txtMesa.Properties.Appearance.Options.UseForeColor = True
        Me.txtMesa.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMesa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtMesa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtMesa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMesa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtMesa.Size = New System.Drawing.Size(120, 38)
        Me.txtMesa.TabIndex = 4
        '
        'pcTeclado
        '
        Me.pcTeclado.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.pcTeclado.Appearance.Options.UseBackColor = True
        Me.pcTeclado.Location = New System.Drawing.Point(194, 25)
        Me.pcTeclado.MaximumSize = New System.Drawing.Size(238, 224)
        Me.pcTeclado.MinimumSize = New System.Drawing.Size(238, 224)
        Me.pcTeclado.Name = "pcTeclado"
        Me.pcTeclado.Size = New System.Drawing.Size(238, 224)
        Me.pcTeclado.TabIndex = 7
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTeclado, Me.lciMesaCartao, Me.lciNumeroPessoas, Me.lciCodigoAtendente, Me.lciPosicao, Me.lciPosicaoTodos})
        Me.lcgBase.Name = "lcgBase"
        Me.lcgBase.Padding = New DevExpress.XtraLayout.Utils.Padding(30, 10, 10, 10)
        Me.lcgBase.Size = New System.Drawing.Size(471, 417)
        Me.lcgBase.TextVisible = False
        '
        'lciTeclado
        '
        Me.lciTeclado.Control = Me.pcTeclado
        Me.lciTeclado.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciTeclado.Location = New System.Drawing.Point(134, 0)
        Me.lciTeclado.MinSize = New System.Drawing.Size(1, 1)
        Me.lciTeclado.Name = "lciTeclado"
        Me.lciTeclado.Padding = New DevExpress.XtraLayout.Utils.Padding(30, 2, 15, 2)
        Me.lciTeclado.Size = New System.Drawing.Size(297, 397)
        Me.lciTeclado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTeclado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTeclado.TextVisible = False
        '
        'lciMesaCartao
        '
        Me.lciMesaCartao.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciMesaCartao.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciMesaCartao.AppearanceItemCaption.Options.UseFont = True
        Me.lciMesaCartao.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciMesaCartao.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lciMesaCartao.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lciMesaCartao.Control = Me.pnlMesaCartao
        Me.lciMesaCartao.Location = New System.Drawing.Point(0, 0)
        Me.lciMesaCartao.MaxSize = New System.Drawing.Size(130, 71)
        Me.lciMesaCartao.MinSize = New System.Drawing.Size(104, 71)
        Me.lciMesaCartao.Name = "lciMesaCartao"
        Me.lciMesaCartao.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 2)
        Me.lciMesaCartao.Size = New System.Drawing.Size(134, 71)
        Me.lciMesaCartao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMesaCartao.Text = "Mesa/Cartão"
        Me.lciMesaCartao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciMesaCartao.TextSize = New System.Drawing.Size(125, 19)
        '
        'lciNumeroPessoas
        '
        Me.lciNumeroPessoas.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciNumeroPessoas.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciNumeroPessoas.AppearanceItemCaption.Options.UseFont = True
        Me.lciNumeroPessoas.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciNumeroPessoas.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lciNumeroPessoas.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lciNumeroPessoas.Control = Me.pnlQtdPessoas
        Me.lciNumeroPessoas.Location = New System.Drawing.Point(0, 192)
        Me.lciNumeroPessoas.MaxSize = New System.Drawing.Size(204, 71)
        Me.lciNumeroPessoas.MinSize = New System.Drawing.Size(134, 71)
        Me.lciNumeroPessoas.Name = "lciNumeroPessoas"
        Me.lciNumeroPessoas.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 20, 2)
        Me.lciNumeroPessoas.Size = New System.Drawing.Size(134, 71)
        Me.lciNumeroPessoas.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNumeroPessoas.Text = "Qtd Pessoas"
        Me.lciNumeroPessoas.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNumeroPessoas.TextSize = New System.Drawing.Size(125, 19)
        '
        'lciCodigoAtendente
        '
        Me.lciCodigoAtendente.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCodigoAtendente.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciCodigoAtendente.AppearanceItemCaption.Options.UseFont = True
        Me.lciCodigoAtendente.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciCodigoAtendente.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lciCodigoAtendente.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lciCodigoAtendente.Control = Me.pnlCodigoAtendente
        Me.lciCodigoAtendente.Location = New System.Drawing.Point(0, 263)
        Me.lciCodigoAtendente.MaxSize = New System.Drawing.Size(134, 0)
        Me.lciCodigoAtendente.MinSize = New System.Drawing.Size(134, 1)
        Me.lciCodigoAtendente.Name = "lciCodigoAtendente"
        Me.lciCodigoAtendente.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 30, 2)
        Me.lciCodigoAtendente.Size = New System.Drawing.Size(134, 134)
        Me.lciCodigoAtendente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCodigoAtendente.Text = "Código Atendente"
        Me.lciCodigoAtendente.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCodigoAtendente.TextSize = New System.Drawing.Size(125, 19)
        '
        'lciPosicao
        '
        Me.lciPosicao.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciPosicao.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciPosicao.AppearanceItemCaption.Options.UseFont = True
        Me.lciPosicao.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciPosicao.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lciPosicao.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lciPosicao.Control = Me.pcPosicao
        Me.lciPosicao.Location = New System.Drawing.Point(0, 71)
        Me.lciPosicao.MaxSize = New System.Drawing.Size(130, 71)
        Me.lciPosicao.MinSize = New System.Drawing.Size(104, 71)
        Me.lciPosicao.Name = "lciPosicao"
        Me.lciPosicao.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 2)
        Me.lciPosicao.Size = New System.Drawing.Size(134, 71)
        Me.lciPosicao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPosicao.Text = "Posição"
        Me.lciPosicao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPosicao.TextSize = New System.Drawing.Size(125, 19)
        Me.lciPosicao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciPosicaoTodos
        '
        Me.lciPosicaoTodos.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciPosicaoTodos.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciPosicaoTodos.AppearanceItemCaption.Options.UseFont = True
        Me.lciPosicaoTodos.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciPosicaoTodos.Control = Me.chkTodasPosicoes
        Me.lciPosicaoTodos.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciPosicaoTodos.FillControlToClientArea = False
        Me.lciPosicaoTodos.Location = New System.Drawing.Point(0, 142)
        Me.lciPosicaoTodos.MaxSize = New System.Drawing.Size(0, 50)
        Me.lciPosicaoTodos.MinSize = New System.Drawing.Size(79, 50)
        Me.lciPosicaoTodos.Name = "lciPosicaoTodos"
        Me.lciPosicaoTodos.Padding = New DevExpress.XtraLayout.Utils.Padding(6, 2, 2, 8)
        Me.lciPosicaoTodos.Size = New System.Drawing.Size(134, 50)
        Me.lciPosicaoTodos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPosicaoTodos.Text = " "
        Me.lciPosicaoTodos.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPosicaoTodos.TextSize = New System.Drawing.Size(125, 19)
        Me.lciPosicaoTodos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcBaseTitulo
        '
        Me.lcBaseTitulo.AllowCustomization = False
        Me.lcBaseTitulo.Controls.Add(Me.btnFechar)
        Me.lcBaseTitulo.Controls.Add(Me.lblTitulo)
        Me.lcBaseTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseTitulo.MaximumSize = New System.Drawing.Size(0, 84)
        Me.lcBaseTitulo.MinimumSize = New System.Drawing.Size(0, 84)
        Me.lcBaseTitulo.Name = "lcBaseTitulo"
        Me.lcBaseTitulo.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(428, 0, 650, 400))
        Me.lcBaseTitulo.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseTitulo.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseTitulo.Root = Me.lcBaseGrpTitulo
        Me.lcBaseTitulo.Size = New System.Drawing.Size(471, 84)
        Me.lcBaseTitulo.TabIndex = 3
        Me.lcBaseTitulo.Text = "LayoutControl1"
        '
        'btnFechar
        '
        Me.btnFechar.Appearance.BackColor = System.Drawing.Color.White
        Me.btnFechar.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFechar.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.btnFechar.Appearance.Options.UseBackColor = True
        Me.btnFechar.Appearance.Options.UseFont = True
        Me.btnFechar.Appearance.Options.UseForeColor = True
        Me.btnFechar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFechar.ImageOptions.Image = CType(resources.GetObject("btnFechar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFechar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnFechar.Location = New System.Drawing.Point(401, 0)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnFechar.Size = New System.Drawing.Size(70, 80)
        Me.btnFechar.TabIndex = 11
        '
        'lblTitulo
        '
        Me.lblTitulo.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblTitulo.Appearance.Options.UseFont = True
        Me.lblTitulo.Appearance.Options.UseForeColor = True
        Me.lblTitulo.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTitulo.ImageOptions.Image = My.Resources.TituloDesconto
        Me.lblTitulo.Location = New System.Drawing.Point(-2, 0)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(403, 80)
        Me.lblTitulo.TabIndex = 8
        Me.lblTitulo.Text = "   Fechar Conta"
        '
        'lcBaseGrpTitulo
        '
        Me.lcBaseGrpTitulo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcBaseGrpTitulo.GroupBordersVisible = False
        Me.lcBaseGrpTitulo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciLblTitulo, Me.lciBtnFechar})
        Me.lcBaseGrpTitulo.Name = "Root"
        Me.lcBaseGrpTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcBaseGrpTitulo.Size = New System.Drawing.Size(471, 84)
        Me.lcBaseGrpTitulo.TextVisible = False
        '
        'lciLblTitulo
        '
        Me.lciLblTitulo.Control = Me.lblTitulo
        Me.lciLblTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciLblTitulo.MaxSize = New System.Drawing.Size(410, 80)
        Me.lciLblTitulo.MinSize = New System.Drawing.Size(401, 80)
        Me.lciLblTitulo.Name = "lciLblTitulo"
        Me.lciLblTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(-2, 0, 0, 0)
        Me.lciLblTitulo.Size = New System.Drawing.Size(401, 84)
        Me.lciLblTitulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLblTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblTitulo.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.Location = New System.Drawing.Point(401, 0)
        Me.lciBtnFechar.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(70, 84)
        Me.lciBtnFechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.btnNovo)
        Me.LayoutControl1.Controls.Add(Me.btnSemServico)
        Me.LayoutControl1.Controls.Add(Me.btnServico)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 501)
        Me.LayoutControl1.MaximumSize = New System.Drawing.Size(0, 80)
        Me.LayoutControl1.MinimumSize = New System.Drawing.Size(0, 80)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(518, 230, 650, 400))
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Root = Me.lcBaseGrpRodape
        Me.LayoutControl1.Size = New System.Drawing.Size(471, 80)
        Me.LayoutControl1.TabIndex = 4
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnNovo
        '
        Me.btnNovo.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnNovo.Appearance.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNovo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnNovo.Appearance.Options.UseBackColor = True
        Me.btnNovo.Appearance.Options.UseFont = True
        Me.btnNovo.Appearance.Options.UseForeColor = True
        Me.btnNovo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnNovo.ImageOptions.Image = CType(resources.GetObject("btnNovo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNovo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnNovo.Location = New System.Drawing.Point(126, 0)
        Me.btnNovo.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.Size = New System.Drawing.Size(70, 80)
        Me.btnNovo.TabIndex = 12
        Me.btnNovo.Text = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        '
        'btnSemServico
        '
        Me.btnSemServico.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnSemServico.Appearance.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSemServico.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnSemServico.Appearance.Options.UseBackColor = True
        Me.btnSemServico.Appearance.Options.UseFont = True
        Me.btnSemServico.Appearance.Options.UseForeColor = True
        Me.btnSemServico.Appearance.Options.UseTextOptions = True
        Me.btnSemServico.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnSemServico.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnSemServico.ImageOptions.Image = CType(resources.GetObject("btnSemServico.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSemServico.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnSemServico.Location = New System.Drawing.Point(281, 0)
        Me.btnSemServico.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnSemServico.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnSemServico.Name = "btnSemServico"
        Me.btnSemServico.Size = New System.Drawing.Size(70, 80)
        Me.btnSemServico.TabIndex = 10
        Me.btnSemServico.Text = "Sem" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Serviço (F8)"
        '
        'btnServico
        '
        Me.btnServico.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnServico.Appearance.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnServico.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnServico.Appearance.Options.UseBackColor = True
        Me.btnServico.Appearance.Options.UseFont = True
        Me.btnServico.Appearance.Options.UseForeColor = True
        Me.btnServico.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnServico.ImageOptions.Image = CType(resources.GetObject("btnServico.ImageOptions.Image"), System.Drawing.Image)
        Me.btnServico.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnServico.Location = New System.Drawing.Point(201, 0)
        Me.btnServico.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnServico.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnServico.Name = "btnServico"
        Me.btnServico.Size = New System.Drawing.Size(70, 80)
        Me.btnServico.TabIndex = 9
        Me.btnServico.Text = "Com" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Serviço (F7)"
        '
        'lcBaseGrpRodape
        '
        Me.lcBaseGrpRodape.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcBaseGrpRodape.AppearanceGroup.Options.UseBackColor = True
        Me.lcBaseGrpRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcBaseGrpRodape.GroupBordersVisible = False
        Me.lcBaseGrpRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnNovo, Me.lciBtnFecharComServico, Me.lciBtnFecharSemServico})
        Me.lcBaseGrpRodape.Name = "lcBaseGrpRodape"
        Me.lcBaseGrpRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcBaseGrpRodape.Size = New System.Drawing.Size(471, 80)
        Me.lcBaseGrpRodape.TextVisible = False
        '
        'lciBtnNovo
        '
        Me.lciBtnNovo.Control = Me.btnNovo
        Me.lciBtnNovo.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.lciBtnNovo.FillControlToClientArea = False
        Me.lciBtnNovo.Location = New System.Drawing.Point(0, 0)
        Me.lciBtnNovo.MinSize = New System.Drawing.Size(69, 70)
        Me.lciBtnNovo.Name = "lciBtnNovo"
        Me.lciBtnNovo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 5, 0, 0)
        Me.lciBtnNovo.Size = New System.Drawing.Size(201, 80)
        Me.lciBtnNovo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnNovo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnNovo.TextVisible = False
        '
        'lciBtnFecharComServico
        '
        Me.lciBtnFecharComServico.Control = Me.btnServico
        Me.lciBtnFecharComServico.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnFecharComServico.FillControlToClientArea = False
        Me.lciBtnFecharComServico.Location = New System.Drawing.Point(201, 0)
        Me.lciBtnFecharComServico.MaxSize = New System.Drawing.Size(80, 80)
        Me.lciBtnFecharComServico.MinSize = New System.Drawing.Size(80, 80)
        Me.lciBtnFecharComServico.Name = "lciBtnFecharComServico"
        Me.lciBtnFecharComServico.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFecharComServico.Size = New System.Drawing.Size(80, 80)
        Me.lciBtnFecharComServico.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFecharComServico.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFecharComServico.TextVisible = False
        '
        'lciBtnFecharSemServico
        '
        Me.lciBtnFecharSemServico.Control = Me.btnSemServico
        Me.lciBtnFecharSemServico.ControlAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lciBtnFecharSemServico.FillControlToClientArea = False
        Me.lciBtnFecharSemServico.Location = New System.Drawing.Point(281, 0)
        Me.lciBtnFecharSemServico.MinSize = New System.Drawing.Size(104, 70)
        Me.lciBtnFecharSemServico.Name = "lciBtnFecharSemServico"
        Me.lciBtnFecharSemServico.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFecharSemServico.Size = New System.Drawing.Size(190, 80)
        Me.lciBtnFecharSemServico.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFecharSemServico.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFecharSemServico.TextVisible = False
        '
        'frm_fechamento_conta
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(471, 581)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.lcBaseTitulo)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_fechamento_conta"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fechamento de Conta"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.chkTodasPosicoes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcPosicao.ResumeLayout(False)
        CType(Me.txtPosicao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCodigoAtendente.ResumeLayout(False)
        CType(Me.txtCodigoAtendente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlQtdPessoas.ResumeLayout(False)
        CType(Me.txtQtdPessoas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMesaCartao.ResumeLayout(False)
        CType(Me.txtMesa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMesaCartao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNumeroPessoas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCodigoAtendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPosicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPosicaoTodos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseTitulo.ResumeLayout(False)
        CType(Me.lcBaseGrpTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.lcBaseGrpRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFecharComServico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFecharSemServico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents pcTeclado As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtCodigoAtendente As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtQtdPessoas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMesa As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciTeclado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblTitulo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnFechar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSemServico As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnServico As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lcBaseTitulo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcBaseGrpTitulo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciLblTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pnlCodigoAtendente As System.Windows.Forms.Panel
    Friend WithEvents pnlQtdPessoas As System.Windows.Forms.Panel
    Friend WithEvents pnlMesaCartao As System.Windows.Forms.Panel
    Friend WithEvents lciMesaCartao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciNumeroPessoas As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCodigoAtendente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnNovo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcBaseGrpRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciBtnNovo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnFecharComServico As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnFecharSemServico As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcPosicao As Panel
    Friend WithEvents txtPosicao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciPosicao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkTodasPosicoes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciPosicaoTodos As DevExpress.XtraLayout.LayoutControlItem
End Class
