<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_clientes_bloqueio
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
        Me.gwTxtCodigo = New GwVendas.GwTextComLinha()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.pcTeclado = New DevExpress.XtraEditors.PanelControl()
        Me.grdControlClientes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewClientes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblCpf = New DevExpress.XtraEditors.LabelControl()
        Me.lblTelefone = New DevExpress.XtraEditors.LabelControl()
        Me.lblNome = New DevExpress.XtraEditors.LabelControl()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciNome = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTelefone = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCpf = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciClientes = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTeclado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciStatus = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtCodigo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnDesbloquearCliente = New GwContoles.GwBotoesRodape()
        Me.btnBloquearCliente = New GwContoles.GwBotoesRodape()
        Me.btnConsultaCliente = New GwContoles.GwBotoesRodape()
        Me.btnNovo = New GwContoles.GwBotoesRodape()
        Me.lcBaseGrpRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnNovo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.espacoEsquerdo = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnConsultaCliente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnBloqueiaCliente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnDesbloqueiaCliente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcBaseCabecalho = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New GwFormControles.GwBotaoMenuFechar()
        Me.lblTitulo = New GwFormControles.GwTituloSuperiorBranco()
        Me.lcBaseGrpCabecalho = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTxtTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTelefone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCpf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCodigo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcBaseGrpRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEsquerdo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnConsultaCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnBloqueiaCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnDesbloqueiaCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseCabecalho.SuspendLayout()
        CType(Me.lcBaseGrpCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.gwTxtCodigo)
        Me.lcBase.Controls.Add(Me.lblStatus)
        Me.lcBase.Controls.Add(Me.pcTeclado)
        Me.lcBase.Controls.Add(Me.grdControlClientes)
        Me.lcBase.Controls.Add(Me.lblCpf)
        Me.lcBase.Controls.Add(Me.lblTelefone)
        Me.lcBase.Controls.Add(Me.lblNome)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1063, 454, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1008, 570)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'gwTxtCodigo
        '
        Me.gwTxtCodigo.BackColor = System.Drawing.Color.White
        Me.gwTxtCodigo.Location = New System.Drawing.Point(2, 35)
        Me.gwTxtCodigo.Margin = New System.Windows.Forms.Padding(0)
        Me.gwTxtCodigo.MaximumSize = New System.Drawing.Size(0, 50)
        Me.gwTxtCodigo.MinimumSize = New System.Drawing.Size(50, 50)
        Me.gwTxtCodigo.Name = "gwTxtCodigo"
        Me.gwTxtCodigo.Size = New System.Drawing.Size(80, 50)
        Me.gwTxtCodigo.TabIndex = 11
        '
        'lblStatus
        '
        Me.lblStatus.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Appearance.Options.UseFont = True
        Me.lblStatus.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblStatus.Location = New System.Drawing.Point(890, 35)
        Me.lblStatus.Margin = New System.Windows.Forms.Padding(0)
        Me.lblStatus.MaximumSize = New System.Drawing.Size(0, 50)
        Me.lblStatus.MinimumSize = New System.Drawing.Size(0, 50)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(116, 50)
        Me.lblStatus.TabIndex = 10
        Me.lblStatus.Text = "BLOQUEADO"
        '
        'pcTeclado
        '
        Me.pcTeclado.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcTeclado.Location = New System.Drawing.Point(745, 97)
        Me.pcTeclado.Name = "pcTeclado"
        Me.pcTeclado.Size = New System.Drawing.Size(238, 224)
        Me.pcTeclado.TabIndex = 9
        '
        'grdControlClientes
        '
        Me.grdControlClientes.Location = New System.Drawing.Point(0, 97)
        Me.grdControlClientes.MainView = Me.grdViewClientes
        Me.grdControlClientes.Name = "grdControlClientes"
        Me.grdControlClientes.Size = New System.Drawing.Size(720, 473)
        Me.grdControlClientes.TabIndex = 8
        Me.grdControlClientes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewClientes})
        '
        'grdViewClientes
        '
        Me.grdViewClientes.GridControl = Me.grdControlClientes
        Me.grdViewClientes.Name = "grdViewClientes"
        '
        'lblCpf
        '
        Me.lblCpf.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCpf.Appearance.Options.UseFont = True
        Me.lblCpf.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblCpf.Location = New System.Drawing.Point(761, 35)
        Me.lblCpf.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCpf.MaximumSize = New System.Drawing.Size(0, 50)
        Me.lblCpf.MinimumSize = New System.Drawing.Size(0, 50)
        Me.lblCpf.Name = "lblCpf"
        Me.lblCpf.Size = New System.Drawing.Size(125, 50)
        Me.lblCpf.TabIndex = 7
        Me.lblCpf.Text = "11122233344"
        '
        'lblTelefone
        '
        Me.lblTelefone.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone.Appearance.Options.UseFont = True
        Me.lblTelefone.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTelefone.Location = New System.Drawing.Point(634, 35)
        Me.lblTelefone.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTelefone.MaximumSize = New System.Drawing.Size(0, 50)
        Me.lblTelefone.MinimumSize = New System.Drawing.Size(0, 50)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.Size = New System.Drawing.Size(123, 50)
        Me.lblTelefone.TabIndex = 6
        Me.lblTelefone.Text = "11900000000"
        '
        'lblNome
        '
        Me.lblNome.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNome.Appearance.Options.UseFont = True
        Me.lblNome.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblNome.Location = New System.Drawing.Point(86, 35)
        Me.lblNome.MaximumSize = New System.Drawing.Size(0, 50)
        Me.lblNome.MinimumSize = New System.Drawing.Size(0, 50)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(544, 50)
        Me.lblNome.TabIndex = 5
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciNome, Me.lciTelefone, Me.lciCpf, Me.lciClientes, Me.lciTeclado, Me.lciStatus, Me.lciTxtCodigo})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 10, 0)
        Me.lcgBase.Size = New System.Drawing.Size(1008, 570)
        Me.lcgBase.TextVisible = False
        '
        'lciNome
        '
        Me.lciNome.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciNome.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciNome.AppearanceItemCaption.Options.UseFont = True
        Me.lciNome.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciNome.Control = Me.lblNome
        Me.lciNome.Location = New System.Drawing.Point(84, 0)
        Me.lciNome.MinSize = New System.Drawing.Size(170, 17)
        Me.lciNome.Name = "lciNome"
        Me.lciNome.Size = New System.Drawing.Size(548, 87)
        Me.lciNome.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNome.Text = "Nome"
        Me.lciNome.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciNome.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNome.TextSize = New System.Drawing.Size(42, 18)
        Me.lciNome.TextToControlDistance = 5
        '
        'lciTelefone
        '
        Me.lciTelefone.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTelefone.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciTelefone.AppearanceItemCaption.Options.UseFont = True
        Me.lciTelefone.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTelefone.Control = Me.lblTelefone
        Me.lciTelefone.Location = New System.Drawing.Point(632, 0)
        Me.lciTelefone.MaxSize = New System.Drawing.Size(127, 0)
        Me.lciTelefone.MinSize = New System.Drawing.Size(127, 77)
        Me.lciTelefone.Name = "lciTelefone"
        Me.lciTelefone.Size = New System.Drawing.Size(127, 87)
        Me.lciTelefone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTelefone.Text = "Telefone"
        Me.lciTelefone.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciTelefone.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTelefone.TextSize = New System.Drawing.Size(42, 18)
        Me.lciTelefone.TextToControlDistance = 5
        '
        'lciCpf
        '
        Me.lciCpf.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCpf.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciCpf.AppearanceItemCaption.Options.UseFont = True
        Me.lciCpf.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciCpf.Control = Me.lblCpf
        Me.lciCpf.Location = New System.Drawing.Point(759, 0)
        Me.lciCpf.MaxSize = New System.Drawing.Size(129, 0)
        Me.lciCpf.MinSize = New System.Drawing.Size(129, 77)
        Me.lciCpf.Name = "lciCpf"
        Me.lciCpf.Size = New System.Drawing.Size(129, 87)
        Me.lciCpf.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCpf.Text = "Cpf"
        Me.lciCpf.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciCpf.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCpf.TextSize = New System.Drawing.Size(42, 18)
        Me.lciCpf.TextToControlDistance = 5
        '
        'lciClientes
        '
        Me.lciClientes.Control = Me.grdControlClientes
        Me.lciClientes.Location = New System.Drawing.Point(0, 87)
        Me.lciClientes.MinSize = New System.Drawing.Size(104, 24)
        Me.lciClientes.Name = "lciClientes"
        Me.lciClientes.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciClientes.Size = New System.Drawing.Size(720, 473)
        Me.lciClientes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciClientes.TextSize = New System.Drawing.Size(0, 0)
        Me.lciClientes.TextVisible = False
        '
        'lciTeclado
        '
        Me.lciTeclado.Control = Me.pcTeclado
        Me.lciTeclado.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciTeclado.Location = New System.Drawing.Point(720, 87)
        Me.lciTeclado.MaxSize = New System.Drawing.Size(288, 224)
        Me.lciTeclado.MinSize = New System.Drawing.Size(288, 224)
        Me.lciTeclado.Name = "lciTeclado"
        Me.lciTeclado.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 25, 0, 0)
        Me.lciTeclado.Size = New System.Drawing.Size(288, 473)
        Me.lciTeclado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTeclado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTeclado.TextVisible = False
        '
        'lciStatus
        '
        Me.lciStatus.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciStatus.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciStatus.AppearanceItemCaption.Options.UseFont = True
        Me.lciStatus.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciStatus.Control = Me.lblStatus
        Me.lciStatus.Location = New System.Drawing.Point(888, 0)
        Me.lciStatus.MaxSize = New System.Drawing.Size(120, 0)
        Me.lciStatus.MinSize = New System.Drawing.Size(120, 77)
        Me.lciStatus.Name = "lciStatus"
        Me.lciStatus.Size = New System.Drawing.Size(120, 87)
        Me.lciStatus.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciStatus.Text = "Status"
        Me.lciStatus.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciStatus.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciStatus.TextSize = New System.Drawing.Size(42, 18)
        Me.lciStatus.TextToControlDistance = 5
        '
        'lciTxtCodigo
        '
        Me.lciTxtCodigo.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTxtCodigo.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciTxtCodigo.AppearanceItemCaption.Options.UseFont = True
        Me.lciTxtCodigo.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTxtCodigo.Control = Me.gwTxtCodigo
        Me.lciTxtCodigo.Location = New System.Drawing.Point(0, 0)
        Me.lciTxtCodigo.MaxSize = New System.Drawing.Size(84, 87)
        Me.lciTxtCodigo.MinSize = New System.Drawing.Size(84, 87)
        Me.lciTxtCodigo.Name = "lciTxtCodigo"
        Me.lciTxtCodigo.Size = New System.Drawing.Size(84, 87)
        Me.lciTxtCodigo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtCodigo.Text = "Código"
        Me.lciTxtCodigo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciTxtCodigo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtCodigo.TextSize = New System.Drawing.Size(42, 18)
        Me.lciTxtCodigo.TextToControlDistance = 5
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.Controls.Add(Me.btnDesbloquearCliente)
        Me.lcBaseRodape.Controls.Add(Me.btnBloquearCliente)
        Me.lcBaseRodape.Controls.Add(Me.btnConsultaCliente)
        Me.lcBaseRodape.Controls.Add(Me.btnNovo)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 650)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(173, 219, 650, 400)
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcBaseGrpRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(1008, 80)
        Me.lcBaseRodape.TabIndex = 5
        Me.lcBaseRodape.Text = "LayoutControl1"
        '
        'btnDesbloquearCliente
        '
        Me.btnDesbloquearCliente.AllowFocus = False
        Me.btnDesbloquearCliente.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnDesbloquearCliente.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnDesbloquearCliente.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnDesbloquearCliente.Appearance.Options.UseBackColor = True
        Me.btnDesbloquearCliente.Appearance.Options.UseFont = True
        Me.btnDesbloquearCliente.Appearance.Options.UseForeColor = True
        Me.btnDesbloquearCliente.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnDesbloquearCliente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDesbloquearCliente.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.CadeadoAbertoPadrao32x32
        Me.btnDesbloquearCliente.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnDesbloquearCliente.ImageOptions.ImageToTextIndent = 7
        Me.btnDesbloquearCliente.Location = New System.Drawing.Point(586, 0)
        Me.btnDesbloquearCliente.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnDesbloquearCliente.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnDesbloquearCliente.Name = "btnDesbloquearCliente"
        Me.btnDesbloquearCliente.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnDesbloquearCliente.Size = New System.Drawing.Size(70, 80)
        Me.btnDesbloquearCliente.TabIndex = 7
        Me.btnDesbloquearCliente.Text = "Desbloqueia" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cliente(F12)"
        '
        'btnBloquearCliente
        '
        Me.btnBloquearCliente.AllowFocus = False
        Me.btnBloquearCliente.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnBloquearCliente.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnBloquearCliente.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnBloquearCliente.Appearance.Options.UseBackColor = True
        Me.btnBloquearCliente.Appearance.Options.UseFont = True
        Me.btnBloquearCliente.Appearance.Options.UseForeColor = True
        Me.btnBloquearCliente.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnBloquearCliente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBloquearCliente.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.CadeadoFechadoPadrao32x32
        Me.btnBloquearCliente.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnBloquearCliente.ImageOptions.ImageToTextIndent = 7
        Me.btnBloquearCliente.Location = New System.Drawing.Point(516, 0)
        Me.btnBloquearCliente.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnBloquearCliente.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnBloquearCliente.Name = "btnBloquearCliente"
        Me.btnBloquearCliente.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnBloquearCliente.Size = New System.Drawing.Size(70, 80)
        Me.btnBloquearCliente.TabIndex = 6
        Me.btnBloquearCliente.Text = "Bloqueia" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cliente(F9)"
        '
        'btnConsultaCliente
        '
        Me.btnConsultaCliente.AllowFocus = False
        Me.btnConsultaCliente.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnConsultaCliente.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnConsultaCliente.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnConsultaCliente.Appearance.Options.UseBackColor = True
        Me.btnConsultaCliente.Appearance.Options.UseFont = True
        Me.btnConsultaCliente.Appearance.Options.UseForeColor = True
        Me.btnConsultaCliente.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnConsultaCliente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConsultaCliente.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ProcurarClientePadrao32x32
        Me.btnConsultaCliente.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnConsultaCliente.ImageOptions.ImageToTextIndent = 7
        Me.btnConsultaCliente.Location = New System.Drawing.Point(446, 0)
        Me.btnConsultaCliente.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnConsultaCliente.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnConsultaCliente.Name = "btnConsultaCliente"
        Me.btnConsultaCliente.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnConsultaCliente.Size = New System.Drawing.Size(70, 80)
        Me.btnConsultaCliente.TabIndex = 5
        Me.btnConsultaCliente.Text = "Consulta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cliente(F2)"
        '
        'btnNovo
        '
        Me.btnNovo.AllowFocus = False
        Me.btnNovo.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnNovo.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnNovo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnNovo.Appearance.Options.UseBackColor = True
        Me.btnNovo.Appearance.Options.UseFont = True
        Me.btnNovo.Appearance.Options.UseForeColor = True
        Me.btnNovo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnNovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNovo.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.novoPadrao32x32
        Me.btnNovo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnNovo.ImageOptions.ImageToTextIndent = 7
        Me.btnNovo.Location = New System.Drawing.Point(376, 0)
        Me.btnNovo.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnNovo.Size = New System.Drawing.Size(70, 80)
        Me.btnNovo.TabIndex = 4
        Me.btnNovo.Text = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        '
        'lcBaseGrpRodape
        '
        Me.lcBaseGrpRodape.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcBaseGrpRodape.AppearanceGroup.Options.UseBackColor = True
        Me.lcBaseGrpRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcBaseGrpRodape.GroupBordersVisible = False
        Me.lcBaseGrpRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnNovo, Me.espacoEsquerdo, Me.lciBtnConsultaCliente, Me.lciBtnBloqueiaCliente, Me.lciBtnDesbloqueiaCliente, Me.EmptySpaceItem3})
        Me.lcBaseGrpRodape.Name = "Root"
        Me.lcBaseGrpRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcBaseGrpRodape.Size = New System.Drawing.Size(1008, 80)
        Me.lcBaseGrpRodape.TextVisible = False
        '
        'lciBtnNovo
        '
        Me.lciBtnNovo.Control = Me.btnNovo
        Me.lciBtnNovo.Location = New System.Drawing.Point(376, 0)
        Me.lciBtnNovo.Name = "lciBtnNovo"
        Me.lciBtnNovo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnNovo.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnNovo.Tag = "btn"
        Me.lciBtnNovo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnNovo.TextVisible = False
        '
        'espacoEsquerdo
        '
        Me.espacoEsquerdo.AllowHotTrack = False
        Me.espacoEsquerdo.Location = New System.Drawing.Point(0, 0)
        Me.espacoEsquerdo.MinSize = New System.Drawing.Size(1, 24)
        Me.espacoEsquerdo.Name = "espacoEsquerdo"
        Me.espacoEsquerdo.Size = New System.Drawing.Size(376, 80)
        Me.espacoEsquerdo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.espacoEsquerdo.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnConsultaCliente
        '
        Me.lciBtnConsultaCliente.Control = Me.btnConsultaCliente
        Me.lciBtnConsultaCliente.Location = New System.Drawing.Point(446, 0)
        Me.lciBtnConsultaCliente.MaxSize = New System.Drawing.Size(70, 0)
        Me.lciBtnConsultaCliente.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnConsultaCliente.Name = "lciBtnConsultaCliente"
        Me.lciBtnConsultaCliente.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnConsultaCliente.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnConsultaCliente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnConsultaCliente.Tag = "btn"
        Me.lciBtnConsultaCliente.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnConsultaCliente.TextVisible = False
        '
        'lciBtnBloqueiaCliente
        '
        Me.lciBtnBloqueiaCliente.Control = Me.btnBloquearCliente
        Me.lciBtnBloqueiaCliente.Location = New System.Drawing.Point(516, 0)
        Me.lciBtnBloqueiaCliente.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnBloqueiaCliente.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnBloqueiaCliente.Name = "lciBtnBloqueiaCliente"
        Me.lciBtnBloqueiaCliente.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnBloqueiaCliente.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnBloqueiaCliente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnBloqueiaCliente.Tag = "btn"
        Me.lciBtnBloqueiaCliente.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnBloqueiaCliente.TextVisible = False
        '
        'lciBtnDesbloqueiaCliente
        '
        Me.lciBtnDesbloqueiaCliente.Control = Me.btnDesbloquearCliente
        Me.lciBtnDesbloqueiaCliente.Location = New System.Drawing.Point(586, 0)
        Me.lciBtnDesbloqueiaCliente.MaxSize = New System.Drawing.Size(70, 0)
        Me.lciBtnDesbloqueiaCliente.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnDesbloqueiaCliente.Name = "lciBtnDesbloqueiaCliente"
        Me.lciBtnDesbloqueiaCliente.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnDesbloqueiaCliente.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnDesbloqueiaCliente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnDesbloqueiaCliente.Tag = "btn"
        Me.lciBtnDesbloqueiaCliente.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnDesbloqueiaCliente.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(656, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(1, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(352, 80)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcBaseCabecalho
        '
        Me.lcBaseCabecalho.AllowCustomization = False
        Me.lcBaseCabecalho.Controls.Add(Me.btnFechar)
        Me.lcBaseCabecalho.Controls.Add(Me.lblTitulo)
        Me.lcBaseCabecalho.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseCabecalho.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseCabecalho.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.Name = "lcBaseCabecalho"
        Me.lcBaseCabecalho.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1055, 0, 650, 400)
        Me.lcBaseCabecalho.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseCabecalho.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseCabecalho.Root = Me.lcBaseGrpCabecalho
        Me.lcBaseCabecalho.Size = New System.Drawing.Size(1008, 80)
        Me.lcBaseCabecalho.TabIndex = 6
        Me.lcBaseCabecalho.Text = "LayoutControl1"
        '
        'btnFechar
        '
        Me.btnFechar.Location = New System.Drawing.Point(938, 0)
        Me.btnFechar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFechar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnFechar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(70, 80)
        Me.btnFechar.TabIndex = 5
        '
        'lblTitulo
        '
        Me.lblTitulo.BackColor = System.Drawing.Color.White
        Me.lblTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(938, 80)
        Me.lblTitulo.TabIndex = 4
        '
        'lcBaseGrpCabecalho
        '
        Me.lcBaseGrpCabecalho.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcBaseGrpCabecalho.GroupBordersVisible = False
        Me.lcBaseGrpCabecalho.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTxtTitulo, Me.lciBtnFechar})
        Me.lcBaseGrpCabecalho.Name = "Root"
        Me.lcBaseGrpCabecalho.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcBaseGrpCabecalho.Size = New System.Drawing.Size(1008, 80)
        Me.lcBaseGrpCabecalho.TextVisible = False
        '
        'lciTxtTitulo
        '
        Me.lciTxtTitulo.Control = Me.lblTitulo
        Me.lciTxtTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciTxtTitulo.Name = "lciTxtTitulo"
        Me.lciTxtTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciTxtTitulo.Size = New System.Drawing.Size(938, 80)
        Me.lciTxtTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTxtTitulo.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.Location = New System.Drawing.Point(938, 0)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'frm_clientes_bloqueio
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseCabecalho)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_clientes_bloqueio"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bloqueio de Clientes"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlClientes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewClientes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTelefone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCpf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciClientes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtCodigo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcBaseGrpRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEsquerdo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnConsultaCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnBloqueiaCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnDesbloqueiaCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseCabecalho.ResumeLayout(False)
        CType(Me.lcBaseGrpCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlClientes As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewClientes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblCpf As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTelefone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNome As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciNome As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTelefone As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCpf As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciClientes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcTeclado As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lciTeclado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciStatus As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcBaseGrpRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnDesbloquearCliente As GwContoles.GwBotoesRodape
    Friend WithEvents btnBloquearCliente As GwContoles.GwBotoesRodape
    Friend WithEvents btnConsultaCliente As GwContoles.GwBotoesRodape
    Friend WithEvents btnNovo As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnNovo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents espacoEsquerdo As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciBtnConsultaCliente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnBloqueiaCliente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnDesbloqueiaCliente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcBaseCabecalho As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcBaseGrpCabecalho As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblTitulo As GwFormControles.GwTituloSuperiorBranco
    Friend WithEvents lciTxtTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFechar As GwFormControles.GwBotaoMenuFechar
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gwTxtCodigo As GwTextComLinha
    Friend WithEvents lciTxtCodigo As DevExpress.XtraLayout.LayoutControlItem
End Class
