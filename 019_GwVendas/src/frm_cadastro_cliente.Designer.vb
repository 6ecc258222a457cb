Partial Class frm_cadastro_cliente
    Inherits DevExpress.XtraEditors.XtraForm

    'OBS: O procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_cliente))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.pcTaxa = New System.Windows.Forms.Panel()
        Me.txtTaxa = New DevExpress.XtraEditors.TextEdit()
        Me.pcCidade = New System.Windows.Forms.Panel()
        Me.txtCidade = New DevExpress.XtraEditors.TextEdit()
        Me.pcBairro = New System.Windows.Forms.Panel()
        Me.txtBairro = New DevExpress.XtraEditors.TextEdit()
        Me.pcComplemento = New System.Windows.Forms.Panel()
        Me.txtComplemento = New DevExpress.XtraEditors.TextEdit()
        Me.pcNumero = New System.Windows.Forms.Panel()
        Me.txtNumero = New DevExpress.XtraEditors.TextEdit()
        Me.pcEndereco = New System.Windows.Forms.Panel()
        Me.txtEndereco = New DevExpress.XtraEditors.TextEdit()
        Me.pcCep = New System.Windows.Forms.Panel()
        Me.txtCep = New DevExpress.XtraEditors.TextEdit()
        Me.pcDataAniversario = New System.Windows.Forms.Panel()
        Me.dtpAniversario = New DevExpress.XtraEditors.DateEdit()
        Me.pcEmail = New System.Windows.Forms.Panel()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.pcCpf = New System.Windows.Forms.Panel()
        Me.txtCpf = New DevExpress.XtraEditors.TextEdit()
        Me.pcTelefone = New System.Windows.Forms.Panel()
        Me.txtTelefone = New DevExpress.XtraEditors.TextEdit()
        Me.pcDdd = New System.Windows.Forms.Panel()
        Me.txtDdd = New DevExpress.XtraEditors.TextEdit()
        Me.lblTempoComTransito = New DevExpress.XtraEditors.LabelControl()
        Me.lblIbge = New DevExpress.XtraEditors.LabelControl()
        Me.lblTempo = New DevExpress.XtraEditors.LabelControl()
        Me.lblDistancia = New DevExpress.XtraEditors.LabelControl()
        Me.lblLongitude = New DevExpress.XtraEditors.LabelControl()
        Me.lblLatitude = New DevExpress.XtraEditors.LabelControl()
        Me.mcMapa = New DevExpress.XtraMap.MapControl()
        Me.ImageLayer1 = New DevExpress.XtraMap.ImageLayer()
        Me.InformationLayer = New DevExpress.XtraMap.InformationLayer()
        Me.pcNome = New System.Windows.Forms.Panel()
        Me.txtNome = New DevExpress.XtraEditors.TextEdit()
        Me.chkFidelidadeAtivo = New DevExpress.XtraEditors.CheckEdit()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciMapa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLatitude = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLongitude = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDistancia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTempo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciIbge = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTempoTransito = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDdd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTelefone = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNome = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCpf = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEmail = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataAniversario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCep = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEndereco = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNumero = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciComplemento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBairro = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCidade = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTaxa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFidelidadeAtivo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tmrConexaoWeb = New System.Windows.Forms.Timer(Me.components)
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lcBaseTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New DevExpress.XtraEditors.SimpleButton()
        Me.lcgTitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseBotoes = New DevExpress.XtraLayout.LayoutControl()
        Me.btnProcuraCliente = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGravar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNovo = New DevExpress.XtraEditors.SimpleButton()
        Me.lcgBotoes = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciNovo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnGravar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciProcuraCliente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tmrCarregaMapa = New System.Windows.Forms.Timer(Me.components)
        Me.OpenStreetMapDataProvider1 = New DevExpress.XtraMap.OpenStreetMapDataProvider()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        Me.pcTaxa.SuspendLayout()
        CType(Me.txtTaxa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcCidade.SuspendLayout()
        CType(Me.txtCidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcBairro.SuspendLayout()
        CType(Me.txtBairro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcComplemento.SuspendLayout()
        CType(Me.txtComplemento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcNumero.SuspendLayout()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcEndereco.SuspendLayout()
        CType(Me.txtEndereco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcCep.SuspendLayout()
        CType(Me.txtCep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcDataAniversario.SuspendLayout()
        CType(Me.dtpAniversario.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAniversario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcEmail.SuspendLayout()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcCpf.SuspendLayout()
        CType(Me.txtCpf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcTelefone.SuspendLayout()
        CType(Me.txtTelefone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcDdd.SuspendLayout()
        CType(Me.txtDdd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mcMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcNome.SuspendLayout()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFidelidadeAtivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLatitude, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLongitude, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDistancia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTempo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciIbge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTempoTransito, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTelefone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCpf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataAniversario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEndereco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNumero, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciComplemento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBairro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTaxa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFidelidadeAtivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseTitulo.SuspendLayout()
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseBotoes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseBotoes.SuspendLayout()
        CType(Me.lcgBotoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNovo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnGravar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciProcuraCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.pcTaxa)
        Me.lcBase.Controls.Add(Me.pcCidade)
        Me.lcBase.Controls.Add(Me.pcBairro)
        Me.lcBase.Controls.Add(Me.pcComplemento)
        Me.lcBase.Controls.Add(Me.pcNumero)
        Me.lcBase.Controls.Add(Me.pcEndereco)
        Me.lcBase.Controls.Add(Me.pcCep)
        Me.lcBase.Controls.Add(Me.pcDataAniversario)
        Me.lcBase.Controls.Add(Me.pcEmail)
        Me.lcBase.Controls.Add(Me.pcCpf)
        Me.lcBase.Controls.Add(Me.pcTelefone)
        Me.lcBase.Controls.Add(Me.pcDdd)
        Me.lcBase.Controls.Add(Me.lblTempoComTransito)
        Me.lcBase.Controls.Add(Me.lblIbge)
        Me.lcBase.Controls.Add(Me.lblTempo)
        Me.lcBase.Controls.Add(Me.lblDistancia)
        Me.lcBase.Controls.Add(Me.lblLongitude)
        Me.lcBase.Controls.Add(Me.lblLatitude)
        Me.lcBase.Controls.Add(Me.mcMapa)
        Me.lcBase.Controls.Add(Me.pcNome)
        Me.lcBase.Controls.Add(Me.chkFidelidadeAtivo)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1071, 169, 650, 709))
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1024, 608)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'pcTaxa
        '
        Me.pcTaxa.BackColor = System.Drawing.Color.White
        Me.pcTaxa.BackgroundImage = My.Resources.Resources.FundoTextSemFocus230x30
        Me.pcTaxa.Controls.Add(Me.txtTaxa)
        Me.pcTaxa.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pcTaxa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.pcTaxa.Location = New System.Drawing.Point(912, 78)
        Me.pcTaxa.Name = "pcTaxa"
        Me.pcTaxa.Size = New System.Drawing.Size(100, 30)
        Me.pcTaxa.TabIndex = 39
        '
        'txtTaxa
        '
        Me.txtTaxa.Location = New System.Drawing.Point(3, 2)
        Me.txtTaxa.Name = "txtTaxa"
        Me.txtTaxa.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxa.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtTaxa.Properties.Appearance.Options.UseFont = True
        Me.txtTaxa.Properties.Appearance.Options.UseForeColor = True
        Me.txtTaxa.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTaxa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTaxa.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtTaxa.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtTaxa.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtTaxa.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtTaxa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtTaxa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtTaxa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTaxa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTaxa.Size = New System.Drawing.Size(94, 20)
        Me.txtTaxa.TabIndex = 16
        '
        'pcCidade
        '
        Me.pcCidade.BackColor = System.Drawing.Color.White
        Me.pcCidade.BackgroundImage = My.Resources.Resources.FundoTextSemFocus230x30
        Me.pcCidade.Controls.Add(Me.txtCidade)
        Me.pcCidade.Location = New System.Drawing.Point(808, 78)
        Me.pcCidade.Name = "pcCidade"
        Me.pcCidade.Size = New System.Drawing.Size(100, 30)
        Me.pcCidade.TabIndex = 38
        '
        'txtCidade
        '
        Me.txtCidade.EditValue = ""
        Me.txtCidade.Location = New System.Drawing.Point(3, 2)
        Me.txtCidade.Name = "txtCidade"
        Me.txtCidade.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCidade.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtCidade.Properties.Appearance.Options.UseFont = True
        Me.txtCidade.Properties.Appearance.Options.UseForeColor = True
        Me.txtCidade.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtCidade.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCidade.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtCidade.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtCidade.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtCidade.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtCidade.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtCidade.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCidade.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCidade.Size = New System.Drawing.Size(90, 20)
        Me.txtCidade.TabIndex = 15
        '
        'pcBairro
        '
        Me.pcBairro.BackColor = System.Drawing.Color.White
        Me.pcBairro.BackgroundImage = My.Resources.Resources.FundoTextSemFocus230x30
        Me.pcBairro.Controls.Add(Me.txtBairro)
        Me.pcBairro.Location = New System.Drawing.Point(694, 78)
        Me.pcBairro.Name = "pcBairro"
        Me.pcBairro.Size = New System.Drawing.Size(110, 30)
        Me.pcBairro.TabIndex = 37
        '
        'txtBairro
        '
        Me.txtBairro.EditValue = ""
        Me.txtBairro.Location = New System.Drawing.Point(3, 1)
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBairro.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtBairro.Properties.Appearance.Options.UseFont = True
        Me.txtBairro.Properties.Appearance.Options.UseForeColor = True
        Me.txtBairro.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtBairro.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBairro.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtBairro.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtBairro.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtBairro.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtBairro.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtBairro.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtBairro.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtBairro.Size = New System.Drawing.Size(100, 20)
        Me.txtBairro.TabIndex = 14
        '
        'pcComplemento
        '
        Me.pcComplemento.BackColor = System.Drawing.Color.White
        Me.pcComplemento.BackgroundImage = My.Resources.Resources.FundoTextSemFocus230x30
        Me.pcComplemento.Controls.Add(Me.txtComplemento)
        Me.pcComplemento.Location = New System.Drawing.Point(510, 78)
        Me.pcComplemento.Name = "pcComplemento"
        Me.pcComplemento.Size = New System.Drawing.Size(180, 30)
        Me.pcComplemento.TabIndex = 36
        '
        'txtComplemento
        '
        Me.txtComplemento.Location = New System.Drawing.Point(3, 2)
        Me.txtComplemento.Name = "txtComplemento"
        Me.txtComplemento.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComplemento.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtComplemento.Properties.Appearance.Options.UseFont = True
        Me.txtComplemento.Properties.Appearance.Options.UseForeColor = True
        Me.txtComplemento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtComplemento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtComplemento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtComplemento.Size = New System.Drawing.Size(173, 20)
        Me.txtComplemento.TabIndex = 13
        '
        'pcNumero
        '
        Me.pcNumero.BackColor = System.Drawing.Color.White
        Me.pcNumero.BackgroundImage = My.Resources.Resources.FundoTextSemFocus230x30
        Me.pcNumero.Controls.Add(Me.txtNumero)
        Me.pcNumero.Location = New System.Drawing.Point(426, 78)
        Me.pcNumero.Name = "pcNumero"
        Me.pcNumero.Size = New System.Drawing.Size(80, 30)
        Me.pcNumero.TabIndex = 35
        '
        'txtNumero
        '
        Me.txtNumero.EditValue = ""
        Me.txtNumero.Location = New System.Drawing.Point(3, 2)
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumero.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtNumero.Properties.Appearance.Options.UseFont = True
        Me.txtNumero.Properties.Appearance.Options.UseForeColor = True
        Me.txtNumero.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtNumero.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNumero.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNumero.Size = New System.Drawing.Size(74, 20)
        Me.txtNumero.TabIndex = 12
        '
        'pcEndereco
        '
        Me.pcEndereco.BackColor = System.Drawing.Color.White
        Me.pcEndereco.BackgroundImage = My.Resources.Resources.FundoTextSemFocus230x30
        Me.pcEndereco.Controls.Add(Me.txtEndereco)
        Me.pcEndereco.Location = New System.Drawing.Point(96, 78)
        Me.pcEndereco.Name = "pcEndereco"
        Me.pcEndereco.Size = New System.Drawing.Size(326, 30)
        Me.pcEndereco.TabIndex = 34
        '
        'txtEndereco
        '
        Me.txtEndereco.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEndereco.Location = New System.Drawing.Point(4, 3)
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndereco.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtEndereco.Properties.Appearance.Options.UseFont = True
        Me.txtEndereco.Properties.Appearance.Options.UseForeColor = True
        Me.txtEndereco.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtEndereco.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndereco.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtEndereco.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtEndereco.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtEndereco.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtEndereco.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtEndereco.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEndereco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEndereco.Size = New System.Drawing.Size(320, 22)
        Me.txtEndereco.TabIndex = 11
        '
        'pcCep
        '
        Me.pcCep.BackColor = System.Drawing.Color.White
        Me.pcCep.BackgroundImage = My.Resources.Resources.FundoTextSemFocus230x30
        Me.pcCep.Controls.Add(Me.txtCep)
        Me.pcCep.Location = New System.Drawing.Point(12, 78)
        Me.pcCep.Name = "pcCep"
        Me.pcCep.Size = New System.Drawing.Size(80, 30)
        Me.pcCep.TabIndex = 33
        '
        'txtCep
        '
        Me.txtCep.EditValue = ""
        Me.txtCep.Location = New System.Drawing.Point(4, 3)
        Me.txtCep.Name = "txtCep"
        Me.txtCep.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCep.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtCep.Properties.Appearance.Options.UseFont = True
        Me.txtCep.Properties.Appearance.Options.UseForeColor = True
        Me.txtCep.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtCep.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCep.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCep.Properties.MaxLength = 8
        Me.txtCep.Size = New System.Drawing.Size(73, 20)
        Me.txtCep.TabIndex = 6
        '
        'pcDataAniversario
        '
        Me.pcDataAniversario.BackColor = System.Drawing.Color.White
        Me.pcDataAniversario.BackgroundImage = My.Resources.Resources.FundoTextSemFocus230x30
        Me.pcDataAniversario.Controls.Add(Me.dtpAniversario)
        Me.pcDataAniversario.Location = New System.Drawing.Point(912, 28)
        Me.pcDataAniversario.Name = "pcDataAniversario"
        Me.pcDataAniversario.Size = New System.Drawing.Size(100, 30)
        Me.pcDataAniversario.TabIndex = 32
        '
        'dtpAniversario
        '
        Me.dtpAniversario.EditValue = New Date(2019, 4, 24, 16, 44, 47, 0)
        Me.dtpAniversario.Location = New System.Drawing.Point(3, 2)
        Me.dtpAniversario.Name = "dtpAniversario"
        Me.dtpAniversario.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpAniversario.Properties.Appearance.Options.UseFont = True
        Me.dtpAniversario.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.dtpAniversario.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpAniversario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtpAniversario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAniversario.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAniversario.Size = New System.Drawing.Size(95, 20)
        Me.dtpAniversario.TabIndex = 5
        '
        'pcEmail
        '
        Me.pcEmail.BackColor = System.Drawing.Color.White
        Me.pcEmail.BackgroundImage = My.Resources.Resources.FundoTextSemFocus230x30
        Me.pcEmail.Controls.Add(Me.txtEmail)
        Me.pcEmail.Location = New System.Drawing.Point(708, 28)
        Me.pcEmail.Name = "pcEmail"
        Me.pcEmail.Size = New System.Drawing.Size(200, 30)
        Me.pcEmail.TabIndex = 31
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(3, 1)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtEmail.Properties.Appearance.Options.UseFont = True
        Me.txtEmail.Properties.Appearance.Options.UseForeColor = True
        Me.txtEmail.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtEmail.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEmail.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEmail.Size = New System.Drawing.Size(194, 20)
        Me.txtEmail.TabIndex = 4
        '
        'pcCpf
        '
        Me.pcCpf.BackColor = System.Drawing.Color.White
        Me.pcCpf.Controls.Add(Me.txtCpf)
        Me.pcCpf.Location = New System.Drawing.Point(515, 28)
        Me.pcCpf.Name = "pcCpf"
        Me.pcCpf.Size = New System.Drawing.Size(110, 30)
        Me.pcCpf.TabIndex = 30
        '
        'txtCpf
        '
        Me.txtCpf.EditValue = ""
        Me.txtCpf.Location = New System.Drawing.Point(4, 3)
        Me.txtCpf.Name = "txtCpf"
        Me.txtCpf.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCpf.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtCpf.Properties.Appearance.Options.UseFont = True
        Me.txtCpf.Properties.Appearance.Options.UseForeColor = True
        Me.txtCpf.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtCpf.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCpf.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCpf.Properties.MaxLength = 14
        Me.txtCpf.Size = New System.Drawing.Size(104, 20)
        Me.txtCpf.TabIndex = 3
        '
        'pcTelefone
        '
        Me.pcTelefone.BackColor = System.Drawing.Color.Transparent
        Me.pcTelefone.BackgroundImage = CType(resources.GetObject("pcTelefone.BackgroundImage"), System.Drawing.Image)
        Me.pcTelefone.Controls.Add(Me.txtTelefone)
        Me.pcTelefone.Location = New System.Drawing.Point(52, 28)
        Me.pcTelefone.Name = "pcTelefone"
        Me.pcTelefone.Size = New System.Drawing.Size(90, 30)
        Me.pcTelefone.TabIndex = 28
        '
        'txtTelefone
        '
        Me.txtTelefone.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTelefone.EditValue = ""
        Me.txtTelefone.Enabled = False
        Me.txtTelefone.Location = New System.Drawing.Point(3, 2)
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtTelefone.Properties.Appearance.Options.UseFont = True
        Me.txtTelefone.Properties.Appearance.Options.UseForeColor = True
        Me.txtTelefone.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtTelefone.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtTelefone.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtTelefone.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtTelefone.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtTelefone.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTelefone.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTelefone.Properties.MaxLength = 9
        Me.txtTelefone.Size = New System.Drawing.Size(84, 22)
        Me.txtTelefone.TabIndex = 1
        '
        'pcDdd
        '
        Me.pcDdd.BackColor = System.Drawing.Color.Transparent
        Me.pcDdd.BackgroundImage = CType(resources.GetObject("pcDdd.BackgroundImage"), System.Drawing.Image)
        Me.pcDdd.Controls.Add(Me.txtDdd)
        Me.pcDdd.Location = New System.Drawing.Point(12, 28)
        Me.pcDdd.Margin = New System.Windows.Forms.Padding(0)
        Me.pcDdd.Name = "pcDdd"
        Me.pcDdd.Size = New System.Drawing.Size(36, 30)
        Me.pcDdd.TabIndex = 27
        '
        'txtDdd
        '
        Me.txtDdd.EditValue = ""
        Me.txtDdd.Enabled = False
        Me.txtDdd.Location = New System.Drawing.Point(4, 3)
        Me.txtDdd.Name = "txtDdd"
        Me.txtDdd.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDdd.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtDdd.Properties.Appearance.Options.UseFont = True
        Me.txtDdd.Properties.Appearance.Options.UseForeColor = True
        Me.txtDdd.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtDdd.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtDdd.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtDdd.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtDdd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtDdd.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDdd.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDdd.Properties.MaxLength = 2
        Me.txtDdd.Size = New System.Drawing.Size(31, 20)
        Me.txtDdd.TabIndex = 0
        '
        'lblTempoComTransito
        '
        Me.lblTempoComTransito.Appearance.BackColor = System.Drawing.Color.White
        Me.lblTempoComTransito.Appearance.BorderColor = System.Drawing.Color.Gainsboro
        Me.lblTempoComTransito.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempoComTransito.Appearance.Options.UseBackColor = True
        Me.lblTempoComTransito.Appearance.Options.UseBorderColor = True
        Me.lblTempoComTransito.Appearance.Options.UseFont = True
        Me.lblTempoComTransito.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTempoComTransito.Location = New System.Drawing.Point(652, 131)
        Me.lblTempoComTransito.Name = "lblTempoComTransito"
        Me.lblTempoComTransito.Size = New System.Drawing.Size(360, 20)
        Me.lblTempoComTransito.TabIndex = 23
        '
        'lblIbge
        '
        Me.lblIbge.Appearance.BackColor = System.Drawing.Color.White
        Me.lblIbge.Appearance.BorderColor = System.Drawing.Color.Gainsboro
        Me.lblIbge.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIbge.Appearance.Options.UseBackColor = True
        Me.lblIbge.Appearance.Options.UseBorderColor = True
        Me.lblIbge.Appearance.Options.UseFont = True
        Me.lblIbge.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblIbge.Location = New System.Drawing.Point(12, 131)
        Me.lblIbge.Name = "lblIbge"
        Me.lblIbge.Size = New System.Drawing.Size(100, 20)
        Me.lblIbge.TabIndex = 22
        '
        'lblTempo
        '
        Me.lblTempo.Appearance.BackColor = System.Drawing.Color.White
        Me.lblTempo.Appearance.BorderColor = System.Drawing.Color.Gainsboro
        Me.lblTempo.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempo.Appearance.Options.UseBackColor = True
        Me.lblTempo.Appearance.Options.UseBorderColor = True
        Me.lblTempo.Appearance.Options.UseFont = True
        Me.lblTempo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTempo.Location = New System.Drawing.Point(528, 131)
        Me.lblTempo.Name = "lblTempo"
        Me.lblTempo.Size = New System.Drawing.Size(120, 20)
        Me.lblTempo.TabIndex = 21
        '
        'lblDistancia
        '
        Me.lblDistancia.Appearance.BackColor = System.Drawing.Color.White
        Me.lblDistancia.Appearance.BorderColor = System.Drawing.Color.Gainsboro
        Me.lblDistancia.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDistancia.Appearance.Options.UseBackColor = True
        Me.lblDistancia.Appearance.Options.UseBorderColor = True
        Me.lblDistancia.Appearance.Options.UseFont = True
        Me.lblDistancia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblDistancia.Location = New System.Drawing.Point(424, 131)
        Me.lblDistancia.Name = "lblDistancia"
        Me.lblDistancia.Size = New System.Drawing.Size(100, 20)
        Me.lblDistancia.TabIndex = 20
        '
        'lblLongitude
        '
        Me.lblLongitude.Appearance.BackColor = System.Drawing.Color.White
        Me.lblLongitude.Appearance.BorderColor = System.Drawing.Color.Gainsboro
        Me.lblLongitude.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLongitude.Appearance.Options.UseBackColor = True
        Me.lblLongitude.Appearance.Options.UseBorderColor = True
        Me.lblLongitude.Appearance.Options.UseFont = True
        Me.lblLongitude.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblLongitude.Location = New System.Drawing.Point(270, 131)
        Me.lblLongitude.Name = "lblLongitude"
        Me.lblLongitude.Size = New System.Drawing.Size(150, 20)
        Me.lblLongitude.TabIndex = 19
        '
        'lblLatitude
        '
        Me.lblLatitude.Appearance.BackColor = System.Drawing.Color.White
        Me.lblLatitude.Appearance.BorderColor = System.Drawing.Color.Gainsboro
        Me.lblLatitude.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLatitude.Appearance.Options.UseBackColor = True
        Me.lblLatitude.Appearance.Options.UseBorderColor = True
        Me.lblLatitude.Appearance.Options.UseFont = True
        Me.lblLatitude.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblLatitude.Location = New System.Drawing.Point(116, 131)
        Me.lblLatitude.Name = "lblLatitude"
        Me.lblLatitude.Size = New System.Drawing.Size(150, 20)
        Me.lblLatitude.TabIndex = 18
        '
        'mcMapa
        '
        Me.mcMapa.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.mcMapa.Layers.Add(Me.ImageLayer1)
        Me.mcMapa.Layers.Add(Me.InformationLayer)
        Me.mcMapa.Location = New System.Drawing.Point(12, 155)
        Me.mcMapa.Name = "mcMapa"
        Me.mcMapa.NavigationPanelOptions.Visible = False
        Me.mcMapa.Size = New System.Drawing.Size(1000, 441)
        Me.mcMapa.TabIndex = 17
        Me.mcMapa.ZoomLevel = 15.0R
        '
        'ImageLayer1
        '
        Me.ImageLayer1.DataProvider = Me.OpenStreetMapDataProvider1
        '
        'pcNome
        '
        Me.pcNome.BackColor = System.Drawing.Color.White
        Me.pcNome.BackgroundImage = My.Resources.Resources.FundoTextSemFocus230x30
        Me.pcNome.Controls.Add(Me.txtNome)
        Me.pcNome.Location = New System.Drawing.Point(146, 28)
        Me.pcNome.Name = "pcNome"
        Me.pcNome.Size = New System.Drawing.Size(365, 30)
        Me.pcNome.TabIndex = 29
        '
        'txtNome
        '
        Me.txtNome.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNome.Location = New System.Drawing.Point(3, 1)
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtNome.Properties.Appearance.Options.UseFont = True
        Me.txtNome.Properties.Appearance.Options.UseForeColor = True
        Me.txtNome.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtNome.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNome.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNome.Size = New System.Drawing.Size(359, 22)
        Me.txtNome.TabIndex = 2
        '
        'chkFidelidadeAtivo
        '
        Me.chkFidelidadeAtivo.Location = New System.Drawing.Point(629, 32)
        Me.chkFidelidadeAtivo.Name = "chkFidelidadeAtivo"
        Me.chkFidelidadeAtivo.Properties.Caption = "Fidelidade"
        Me.chkFidelidadeAtivo.Size = New System.Drawing.Size(75, 19)
        Me.chkFidelidadeAtivo.TabIndex = 40
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciMapa, Me.lciLatitude, Me.lciLongitude, Me.lciDistancia, Me.lciTempo, Me.lciIbge, Me.lciTempoTransito, Me.lciDdd, Me.lciTelefone, Me.lciNome, Me.lciCpf, Me.lciEmail, Me.lciDataAniversario, Me.lciCep, Me.lciEndereco, Me.lciNumero, Me.lciComplemento, Me.lciBairro, Me.lciCidade, Me.lciTaxa, Me.lciFidelidadeAtivo})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(1024, 608)
        Me.lcgBase.TextVisible = False
        '
        'lciMapa
        '
        Me.lciMapa.Control = Me.mcMapa
        Me.lciMapa.Location = New System.Drawing.Point(0, 143)
        Me.lciMapa.MinSize = New System.Drawing.Size(209, 24)
        Me.lciMapa.Name = "lciMapa"
        Me.lciMapa.Size = New System.Drawing.Size(1004, 445)
        Me.lciMapa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMapa.TextSize = New System.Drawing.Size(0, 0)
        Me.lciMapa.TextVisible = False
        '
        'lciLatitude
        '
        Me.lciLatitude.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciLatitude.AppearanceItemCaption.Options.UseFont = True
        Me.lciLatitude.Control = Me.lblLatitude
        Me.lciLatitude.Location = New System.Drawing.Point(104, 100)
        Me.lciLatitude.MaxSize = New System.Drawing.Size(154, 43)
        Me.lciLatitude.MinSize = New System.Drawing.Size(154, 43)
        Me.lciLatitude.Name = "lciLatitude"
        Me.lciLatitude.Size = New System.Drawing.Size(154, 43)
        Me.lciLatitude.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLatitude.Text = "Latitude"
        Me.lciLatitude.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciLatitude.TextSize = New System.Drawing.Size(106, 16)
        '
        'lciLongitude
        '
        Me.lciLongitude.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciLongitude.AppearanceItemCaption.Options.UseFont = True
        Me.lciLongitude.Control = Me.lblLongitude
        Me.lciLongitude.Location = New System.Drawing.Point(258, 100)
        Me.lciLongitude.MaxSize = New System.Drawing.Size(154, 43)
        Me.lciLongitude.MinSize = New System.Drawing.Size(154, 43)
        Me.lciLongitude.Name = "lciLongitude"
        Me.lciLongitude.Size = New System.Drawing.Size(154, 43)
        Me.lciLongitude.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLongitude.Text = "Longitude"
        Me.lciLongitude.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciLongitude.TextSize = New System.Drawing.Size(106, 16)
        '
        'lciDistancia
        '
        Me.lciDistancia.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciDistancia.AppearanceItemCaption.Options.UseFont = True
        Me.lciDistancia.Control = Me.lblDistancia
        Me.lciDistancia.Location = New System.Drawing.Point(412, 100)
        Me.lciDistancia.MaxSize = New System.Drawing.Size(104, 43)
        Me.lciDistancia.MinSize = New System.Drawing.Size(104, 43)
        Me.lciDistancia.Name = "lciDistancia"
        Me.lciDistancia.Size = New System.Drawing.Size(104, 43)
        Me.lciDistancia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDistancia.Text = "Distância"
        Me.lciDistancia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDistancia.TextSize = New System.Drawing.Size(106, 16)
        '
        'lciTempo
        '
        Me.lciTempo.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTempo.AppearanceItemCaption.Options.UseFont = True
        Me.lciTempo.Control = Me.lblTempo
        Me.lciTempo.Location = New System.Drawing.Point(516, 100)
        Me.lciTempo.MaxSize = New System.Drawing.Size(124, 43)
        Me.lciTempo.MinSize = New System.Drawing.Size(124, 43)
        Me.lciTempo.Name = "lciTempo"
        Me.lciTempo.Size = New System.Drawing.Size(124, 43)
        Me.lciTempo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTempo.Text = "Tempo"
        Me.lciTempo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTempo.TextSize = New System.Drawing.Size(106, 16)
        '
        'lciIbge
        '
        Me.lciIbge.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciIbge.AppearanceItemCaption.Options.UseFont = True
        Me.lciIbge.Control = Me.lblIbge
        Me.lciIbge.Location = New System.Drawing.Point(0, 100)
        Me.lciIbge.MaxSize = New System.Drawing.Size(104, 43)
        Me.lciIbge.MinSize = New System.Drawing.Size(104, 43)
        Me.lciIbge.Name = "lciIbge"
        Me.lciIbge.Size = New System.Drawing.Size(104, 43)
        Me.lciIbge.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciIbge.Text = "Código IBGE"
        Me.lciIbge.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciIbge.TextSize = New System.Drawing.Size(106, 16)
        '
        'lciTempoTransito
        '
        Me.lciTempoTransito.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTempoTransito.AppearanceItemCaption.Options.UseFont = True
        Me.lciTempoTransito.Control = Me.lblTempoComTransito
        Me.lciTempoTransito.Location = New System.Drawing.Point(640, 100)
        Me.lciTempoTransito.MaxSize = New System.Drawing.Size(0, 43)
        Me.lciTempoTransito.MinSize = New System.Drawing.Size(70, 43)
        Me.lciTempoTransito.Name = "lciTempoTransito"
        Me.lciTempoTransito.Size = New System.Drawing.Size(364, 43)
        Me.lciTempoTransito.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTempoTransito.Text = "Tempo c/ Trânsito"
        Me.lciTempoTransito.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTempoTransito.TextSize = New System.Drawing.Size(106, 16)
        '
        'lciDdd
        '
        Me.lciDdd.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciDdd.AppearanceItemCaption.Options.UseFont = True
        Me.lciDdd.Control = Me.pcDdd
        Me.lciDdd.FillControlToClientArea = False
        Me.lciDdd.Location = New System.Drawing.Point(0, 0)
        Me.lciDdd.MaxSize = New System.Drawing.Size(40, 50)
        Me.lciDdd.MinSize = New System.Drawing.Size(40, 50)
        Me.lciDdd.Name = "lciDdd"
        Me.lciDdd.Size = New System.Drawing.Size(40, 50)
        Me.lciDdd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDdd.Text = "Ddd*"
        Me.lciDdd.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDdd.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciTelefone
        '
        Me.lciTelefone.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTelefone.AppearanceItemCaption.Options.UseFont = True
        Me.lciTelefone.Control = Me.pcTelefone
        Me.lciTelefone.Location = New System.Drawing.Point(40, 0)
        Me.lciTelefone.MaxSize = New System.Drawing.Size(94, 50)
        Me.lciTelefone.MinSize = New System.Drawing.Size(94, 50)
        Me.lciTelefone.Name = "lciTelefone"
        Me.lciTelefone.Size = New System.Drawing.Size(94, 50)
        Me.lciTelefone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTelefone.Text = "Telefone*"
        Me.lciTelefone.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTelefone.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciNome
        '
        Me.lciNome.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciNome.AppearanceItemCaption.Options.UseFont = True
        Me.lciNome.Control = Me.pcNome
        Me.lciNome.Location = New System.Drawing.Point(134, 0)
        Me.lciNome.MaxSize = New System.Drawing.Size(0, 50)
        Me.lciNome.MinSize = New System.Drawing.Size(1, 50)
        Me.lciNome.Name = "lciNome"
        Me.lciNome.Size = New System.Drawing.Size(369, 50)
        Me.lciNome.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNome.Text = "Nome*"
        Me.lciNome.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNome.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciCpf
        '
        Me.lciCpf.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCpf.AppearanceItemCaption.Options.UseFont = True
        Me.lciCpf.Control = Me.pcCpf
        Me.lciCpf.Location = New System.Drawing.Point(503, 0)
        Me.lciCpf.MaxSize = New System.Drawing.Size(114, 50)
        Me.lciCpf.MinSize = New System.Drawing.Size(114, 50)
        Me.lciCpf.Name = "lciCpf"
        Me.lciCpf.Size = New System.Drawing.Size(114, 50)
        Me.lciCpf.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCpf.Text = "Cpf/Cnpj"
        Me.lciCpf.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCpf.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciEmail
        '
        Me.lciEmail.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciEmail.AppearanceItemCaption.Options.UseFont = True
        Me.lciEmail.Control = Me.pcEmail
        Me.lciEmail.Location = New System.Drawing.Point(696, 0)
        Me.lciEmail.MaxSize = New System.Drawing.Size(204, 50)
        Me.lciEmail.MinSize = New System.Drawing.Size(204, 50)
        Me.lciEmail.Name = "lciEmail"
        Me.lciEmail.Size = New System.Drawing.Size(204, 50)
        Me.lciEmail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEmail.Text = "Email"
        Me.lciEmail.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciEmail.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciDataAniversario
        '
        Me.lciDataAniversario.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciDataAniversario.AppearanceItemCaption.Options.UseFont = True
        Me.lciDataAniversario.Control = Me.pcDataAniversario
        Me.lciDataAniversario.Location = New System.Drawing.Point(900, 0)
        Me.lciDataAniversario.MaxSize = New System.Drawing.Size(104, 50)
        Me.lciDataAniversario.MinSize = New System.Drawing.Size(104, 50)
        Me.lciDataAniversario.Name = "lciDataAniversario"
        Me.lciDataAniversario.Size = New System.Drawing.Size(104, 50)
        Me.lciDataAniversario.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataAniversario.Text = "Data Aniversário"
        Me.lciDataAniversario.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataAniversario.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciCep
        '
        Me.lciCep.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCep.AppearanceItemCaption.Options.UseFont = True
        Me.lciCep.Control = Me.pcCep
        Me.lciCep.Location = New System.Drawing.Point(0, 50)
        Me.lciCep.MaxSize = New System.Drawing.Size(84, 50)
        Me.lciCep.MinSize = New System.Drawing.Size(84, 50)
        Me.lciCep.Name = "lciCep"
        Me.lciCep.Size = New System.Drawing.Size(84, 50)
        Me.lciCep.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCep.Text = "Cep"
        Me.lciCep.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCep.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciEndereco
        '
        Me.lciEndereco.Control = Me.pcEndereco
        Me.lciEndereco.Location = New System.Drawing.Point(84, 50)
        Me.lciEndereco.MaxSize = New System.Drawing.Size(0, 50)
        Me.lciEndereco.MinSize = New System.Drawing.Size(1, 50)
        Me.lciEndereco.Name = "lciEndereco"
        Me.lciEndereco.Size = New System.Drawing.Size(330, 50)
        Me.lciEndereco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEndereco.Text = "Endereço*"
        Me.lciEndereco.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciEndereco.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciNumero
        '
        Me.lciNumero.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciNumero.AppearanceItemCaption.Options.UseFont = True
        Me.lciNumero.Control = Me.pcNumero
        Me.lciNumero.Location = New System.Drawing.Point(414, 50)
        Me.lciNumero.MaxSize = New System.Drawing.Size(84, 50)
        Me.lciNumero.MinSize = New System.Drawing.Size(84, 50)
        Me.lciNumero.Name = "lciNumero"
        Me.lciNumero.Size = New System.Drawing.Size(84, 50)
        Me.lciNumero.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNumero.Text = "Nº*"
        Me.lciNumero.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNumero.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciComplemento
        '
        Me.lciComplemento.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciComplemento.AppearanceItemCaption.Options.UseFont = True
        Me.lciComplemento.Control = Me.pcComplemento
        Me.lciComplemento.Location = New System.Drawing.Point(498, 50)
        Me.lciComplemento.MaxSize = New System.Drawing.Size(184, 50)
        Me.lciComplemento.MinSize = New System.Drawing.Size(184, 50)
        Me.lciComplemento.Name = "lciComplemento"
        Me.lciComplemento.Size = New System.Drawing.Size(184, 50)
        Me.lciComplemento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciComplemento.Text = "Complemento"
        Me.lciComplemento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciComplemento.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciBairro
        '
        Me.lciBairro.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciBairro.AppearanceItemCaption.Options.UseFont = True
        Me.lciBairro.Control = Me.pcBairro
        Me.lciBairro.Location = New System.Drawing.Point(682, 50)
        Me.lciBairro.MaxSize = New System.Drawing.Size(114, 50)
        Me.lciBairro.MinSize = New System.Drawing.Size(114, 50)
        Me.lciBairro.Name = "lciBairro"
        Me.lciBairro.Size = New System.Drawing.Size(114, 50)
        Me.lciBairro.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBairro.Text = "Bairro*"
        Me.lciBairro.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciBairro.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciCidade
        '
        Me.lciCidade.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCidade.AppearanceItemCaption.Options.UseFont = True
        Me.lciCidade.Control = Me.pcCidade
        Me.lciCidade.Location = New System.Drawing.Point(796, 50)
        Me.lciCidade.MaxSize = New System.Drawing.Size(104, 50)
        Me.lciCidade.MinSize = New System.Drawing.Size(104, 50)
        Me.lciCidade.Name = "lciCidade"
        Me.lciCidade.Size = New System.Drawing.Size(104, 50)
        Me.lciCidade.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCidade.Text = "Cidade*"
        Me.lciCidade.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCidade.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciTaxa
        '
        Me.lciTaxa.Control = Me.pcTaxa
        Me.lciTaxa.Location = New System.Drawing.Point(900, 50)
        Me.lciTaxa.MaxSize = New System.Drawing.Size(104, 50)
        Me.lciTaxa.MinSize = New System.Drawing.Size(104, 50)
        Me.lciTaxa.Name = "lciTaxa"
        Me.lciTaxa.Size = New System.Drawing.Size(104, 50)
        Me.lciTaxa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTaxa.Text = "Taxa*"
        Me.lciTaxa.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTaxa.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciFidelidadeAtivo
        '
        Me.lciFidelidadeAtivo.Control = Me.chkFidelidadeAtivo
        Me.lciFidelidadeAtivo.CustomizationFormText = "Fidelidade"
        Me.lciFidelidadeAtivo.Location = New System.Drawing.Point(617, 0)
        Me.lciFidelidadeAtivo.Name = "lciFidelidadeAtivo"
        Me.lciFidelidadeAtivo.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 22, 2)
        Me.lciFidelidadeAtivo.Size = New System.Drawing.Size(79, 50)
        Me.lciFidelidadeAtivo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFidelidadeAtivo.TextVisible = False
        Me.lciFidelidadeAtivo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'tmrConexaoWeb
        '
        Me.tmrConexaoWeb.Enabled = True
        Me.tmrConexaoWeb.Interval = 1000
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Roboto", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl1.ImageOptions.Image = My.Resources.Resources.TituloDesconto
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(964, 80)
        Me.LabelControl1.TabIndex = 25
        Me.LabelControl1.Text = "  Cliente"
        '
        'lcBaseTitulo
        '
        Me.lcBaseTitulo.AllowCustomization = False
        Me.lcBaseTitulo.Controls.Add(Me.LabelControl1)
        Me.lcBaseTitulo.Controls.Add(Me.btnFechar)
        Me.lcBaseTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseTitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseTitulo.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseTitulo.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseTitulo.Name = "lcBaseTitulo"
        Me.lcBaseTitulo.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1071, 0, 650, 400))
        Me.lcBaseTitulo.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseTitulo.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseTitulo.Root = Me.lcgTitulo
        Me.lcBaseTitulo.Size = New System.Drawing.Size(1024, 80)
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
        Me.btnFechar.ImageOptions.Image = My.Resources.Resources.fecharForm40x40
        Me.btnFechar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnFechar.Location = New System.Drawing.Point(964, 0)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(60, 80)
        Me.btnFechar.TabIndex = 26
        Me.btnFechar.Text = "Fechar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        '
        'lcgTitulo
        '
        Me.lcgTitulo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgTitulo.GroupBordersVisible = False
        Me.lcgTitulo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTitulo, Me.lciBtnFechar})
        Me.lcgTitulo.Name = "Root"
        Me.lcgTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgTitulo.Size = New System.Drawing.Size(1024, 80)
        Me.lcgTitulo.TextVisible = False
        '
        'lciTitulo
        '
        Me.lciTitulo.Control = Me.LabelControl1
        Me.lciTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciTitulo.MaxSize = New System.Drawing.Size(0, 80)
        Me.lciTitulo.MinSize = New System.Drawing.Size(890, 80)
        Me.lciTitulo.Name = "lciTitulo"
        Me.lciTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciTitulo.Size = New System.Drawing.Size(964, 80)
        Me.lciTitulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTitulo.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.Location = New System.Drawing.Point(964, 0)
        Me.lciBtnFechar.MaxSize = New System.Drawing.Size(60, 80)
        Me.lciBtnFechar.MinSize = New System.Drawing.Size(60, 80)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(60, 80)
        Me.lciBtnFechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'lcBaseBotoes
        '
        Me.lcBaseBotoes.AllowCustomization = False
        Me.lcBaseBotoes.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcBaseBotoes.Controls.Add(Me.btnProcuraCliente)
        Me.lcBaseBotoes.Controls.Add(Me.btnGravar)
        Me.lcBaseBotoes.Controls.Add(Me.btnNovo)
        Me.lcBaseBotoes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseBotoes.Location = New System.Drawing.Point(0, 688)
        Me.lcBaseBotoes.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseBotoes.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseBotoes.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseBotoes.Name = "lcBaseBotoes"
        Me.lcBaseBotoes.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1071, 487, 650, 400))
        Me.lcBaseBotoes.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseBotoes.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseBotoes.Root = Me.lcgBotoes
        Me.lcBaseBotoes.Size = New System.Drawing.Size(1024, 80)
        Me.lcBaseBotoes.TabIndex = 4
        Me.lcBaseBotoes.Text = "LayoutControl1"
        '
        'btnProcuraCliente
        '
        Me.btnProcuraCliente.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProcuraCliente.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnProcuraCliente.Appearance.Options.UseFont = True
        Me.btnProcuraCliente.Appearance.Options.UseForeColor = True
        Me.btnProcuraCliente.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnProcuraCliente.ImageOptions.Image = My.Resources.Resources.procuraPadrao32x32
        Me.btnProcuraCliente.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnProcuraCliente.Location = New System.Drawing.Point(477, 0)
        Me.btnProcuraCliente.Margin = New System.Windows.Forms.Padding(0)
        Me.btnProcuraCliente.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnProcuraCliente.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnProcuraCliente.Name = "btnProcuraCliente"
        Me.btnProcuraCliente.Size = New System.Drawing.Size(70, 80)
        Me.btnProcuraCliente.TabIndex = 6
        Me.btnProcuraCliente.Text = "Procura" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        '
        'btnGravar
        '
        Me.btnGravar.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGravar.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnGravar.Appearance.Options.UseFont = True
        Me.btnGravar.Appearance.Options.UseForeColor = True
        Me.btnGravar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnGravar.ImageOptions.Image = My.Resources.Resources.finalizaPadrao32x32
        Me.btnGravar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnGravar.Location = New System.Drawing.Point(547, 0)
        Me.btnGravar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGravar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnGravar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.Size = New System.Drawing.Size(70, 80)
        Me.btnGravar.TabIndex = 5
        Me.btnGravar.Text = "Gravar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        '
        'btnNovo
        '
        Me.btnNovo.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNovo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnNovo.Appearance.Options.UseFont = True
        Me.btnNovo.Appearance.Options.UseForeColor = True
        Me.btnNovo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnNovo.ImageOptions.Image = My.Resources.Resources.novoPadrao32x32
        Me.btnNovo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnNovo.Location = New System.Drawing.Point(407, 0)
        Me.btnNovo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNovo.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.Size = New System.Drawing.Size(70, 80)
        Me.btnNovo.TabIndex = 4
        Me.btnNovo.Text = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        '
        'lcgBotoes
        '
        Me.lcgBotoes.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBotoes.GroupBordersVisible = False
        Me.lcgBotoes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciNovo, Me.lciBtnGravar, Me.lciProcuraCliente})
        Me.lcgBotoes.Name = "Root"
        Me.lcgBotoes.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgBotoes.Size = New System.Drawing.Size(1024, 80)
        Me.lcgBotoes.TextVisible = False
        '
        'lciNovo
        '
        Me.lciNovo.Control = Me.btnNovo
        Me.lciNovo.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.lciNovo.FillControlToClientArea = False
        Me.lciNovo.Location = New System.Drawing.Point(0, 0)
        Me.lciNovo.MaxSize = New System.Drawing.Size(0, 80)
        Me.lciNovo.MinSize = New System.Drawing.Size(70, 80)
        Me.lciNovo.Name = "lciNovo"
        Me.lciNovo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciNovo.Size = New System.Drawing.Size(477, 80)
        Me.lciNovo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNovo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciNovo.TextVisible = False
        '
        'lciBtnGravar
        '
        Me.lciBtnGravar.Control = Me.btnGravar
        Me.lciBtnGravar.FillControlToClientArea = False
        Me.lciBtnGravar.Location = New System.Drawing.Point(547, 0)
        Me.lciBtnGravar.MinSize = New System.Drawing.Size(73, 80)
        Me.lciBtnGravar.Name = "lciBtnGravar"
        Me.lciBtnGravar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnGravar.Size = New System.Drawing.Size(477, 80)
        Me.lciBtnGravar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnGravar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnGravar.TextVisible = False
        '
        'lciProcuraCliente
        '
        Me.lciProcuraCliente.Control = Me.btnProcuraCliente
        Me.lciProcuraCliente.FillControlToClientArea = False
        Me.lciProcuraCliente.Location = New System.Drawing.Point(477, 0)
        Me.lciProcuraCliente.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciProcuraCliente.MinSize = New System.Drawing.Size(70, 80)
        Me.lciProcuraCliente.Name = "lciProcuraCliente"
        Me.lciProcuraCliente.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciProcuraCliente.Size = New System.Drawing.Size(70, 80)
        Me.lciProcuraCliente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciProcuraCliente.TextSize = New System.Drawing.Size(0, 0)
        Me.lciProcuraCliente.TextVisible = False
        '
        'tmrCarregaMapa
        '
        Me.tmrCarregaMapa.Interval = 1000
        '
        'OpenStreetMapDataProvider1
        '
        Me.OpenStreetMapDataProvider1.TileUriTemplate = "http://{0}.tile.INSERT_SERVER_NAME.com/{1}/{2}/{3}.png"
        '
        'frm_cadastro_cliente
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseBotoes)
        Me.Controls.Add(Me.lcBaseTitulo)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_cadastro_cliente"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Cliente"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        Me.pcTaxa.ResumeLayout(False)
        CType(Me.txtTaxa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcCidade.ResumeLayout(False)
        CType(Me.txtCidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcBairro.ResumeLayout(False)
        CType(Me.txtBairro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcComplemento.ResumeLayout(False)
        CType(Me.txtComplemento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcNumero.ResumeLayout(False)
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcEndereco.ResumeLayout(False)
        CType(Me.txtEndereco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcCep.ResumeLayout(False)
        CType(Me.txtCep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcDataAniversario.ResumeLayout(False)
        CType(Me.dtpAniversario.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAniversario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcEmail.ResumeLayout(False)
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcCpf.ResumeLayout(False)
        CType(Me.txtCpf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcTelefone.ResumeLayout(False)
        CType(Me.txtTelefone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcDdd.ResumeLayout(False)
        CType(Me.txtDdd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mcMapa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcNome.ResumeLayout(False)
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFidelidadeAtivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMapa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLatitude, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLongitude, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDistancia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTempo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciIbge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTempoTransito, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTelefone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCpf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataAniversario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEndereco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNumero, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciComplemento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBairro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTaxa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFidelidadeAtivo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseTitulo.ResumeLayout(False)
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseBotoes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseBotoes.ResumeLayout(False)
        CType(Me.lcgBotoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNovo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnGravar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciProcuraCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
