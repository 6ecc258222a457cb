<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_controle_vendas_balcao
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_controle_vendas_balcao))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtPorcentagemServico = New DevExpress.XtraEditors.TextEdit()
        Me.chkServicoBalcao = New DevExpress.XtraEditors.CheckEdit()
        Me.cboOpcaoIdentificacaoBalcao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtMsgPadraoSms = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.chkIdentificarClienteVenda = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPedirSenhaCancelamento = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSolicitarPessoas = New DevExpress.XtraEditors.CheckEdit()
        Me.chkImpSenhaBalcao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTicketComCodigoBarras = New DevExpress.XtraEditors.CheckEdit()
        Me.chkImpTicket1a1 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.chkImpProdutosBalcao = New DevExpress.XtraEditors.CheckEdit()
        Me.txtPalavraChave = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaTicket1a1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMsgPedidoBalcao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciOpcaoIdentificacaoBalcao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPorcentagemServico = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.chkServicoBalcaoPdv = New DevExpress.XtraEditors.CheckEdit()
        Me.lciServicoBalcaoPdv = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtPorcentagemServicoPdv = New DevExpress.XtraEditors.TextEdit()
        Me.lciPorcentagemServicoBalcaoPdv = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtPorcentagemServico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkServicoBalcao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOpcaoIdentificacaoBalcao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMsgPadraoSms.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIdentificarClienteVenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPedirSenhaCancelamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSolicitarPessoas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImpSenhaBalcao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTicketComCodigoBarras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImpTicket1a1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImpProdutosBalcao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPalavraChave.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaTicket1a1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMsgPedidoBalcao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOpcaoIdentificacaoBalcao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPorcentagemServico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkServicoBalcaoPdv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciServicoBalcaoPdv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorcentagemServicoPdv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPorcentagemServicoBalcaoPdv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.txtPorcentagemServicoPdv)
        Me.LayoutControl1.Controls.Add(Me.chkServicoBalcaoPdv)
        Me.LayoutControl1.Controls.Add(Me.txtPorcentagemServico)
        Me.LayoutControl1.Controls.Add(Me.chkServicoBalcao)
        Me.LayoutControl1.Controls.Add(Me.cboOpcaoIdentificacaoBalcao)
        Me.LayoutControl1.Controls.Add(Me.txtMsgPadraoSms)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Controls.Add(Me.chkIdentificarClienteVenda)
        Me.LayoutControl1.Controls.Add(Me.chkPedirSenhaCancelamento)
        Me.LayoutControl1.Controls.Add(Me.chkSolicitarPessoas)
        Me.LayoutControl1.Controls.Add(Me.chkImpSenhaBalcao)
        Me.LayoutControl1.Controls.Add(Me.chkTicketComCodigoBarras)
        Me.LayoutControl1.Controls.Add(Me.chkImpTicket1a1)
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.LabelControl2)
        Me.LayoutControl1.Controls.Add(Me.btnSalvar)
        Me.LayoutControl1.Controls.Add(Me.chkImpProdutosBalcao)
        Me.LayoutControl1.Controls.Add(Me.txtPalavraChave)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1071, 408, 650, 400)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Padding = New System.Windows.Forms.Padding(40)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1024, 700)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtPorcentagemServico
        '
        Me.txtPorcentagemServico.Location = New System.Drawing.Point(304, 229)
        Me.txtPorcentagemServico.Name = "txtPorcentagemServico"
        Me.txtPorcentagemServico.Size = New System.Drawing.Size(73, 20)
        Me.txtPorcentagemServico.TabIndex = 231
        '
        'chkServicoBalcao
        '
        Me.chkServicoBalcao.Location = New System.Drawing.Point(42, 221)
        Me.chkServicoBalcao.Name = "chkServicoBalcao"
        Me.chkServicoBalcao.Properties.Caption = "Cobrar Serviço Venda Balcão Auto Atendimento"
        Me.chkServicoBalcao.Size = New System.Drawing.Size(260, 19)
        Me.chkServicoBalcao.TabIndex = 230
        '
        'cboOpcaoIdentificacaoBalcao
        '
        Me.cboOpcaoIdentificacaoBalcao.Location = New System.Drawing.Point(332, 189)
        Me.cboOpcaoIdentificacaoBalcao.Name = "cboOpcaoIdentificacaoBalcao"
        Me.cboOpcaoIdentificacaoBalcao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOpcaoIdentificacaoBalcao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboOpcaoIdentificacaoBalcao.Size = New System.Drawing.Size(200, 20)
        Me.cboOpcaoIdentificacaoBalcao.TabIndex = 229
        '
        'txtMsgPadraoSms
        '
        Me.txtMsgPadraoSms.Location = New System.Drawing.Point(42, 496)
        Me.txtMsgPadraoSms.Name = "txtMsgPadraoSms"
        Me.txtMsgPadraoSms.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMsgPadraoSms.Properties.Appearance.Options.UseFont = True
        Me.txtMsgPadraoSms.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMsgPadraoSms.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMsgPadraoSms.Properties.MaxLength = 99
        Me.txtMsgPadraoSms.Size = New System.Drawing.Size(940, 20)
        Me.txtMsgPadraoSms.TabIndex = 228
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton1.Enabled = False
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(42, 25)
        Me.SimpleButton1.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton1.MaximumSize = New System.Drawing.Size(40, 40)
        Me.SimpleButton1.MinimumSize = New System.Drawing.Size(40, 40)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SimpleButton1.Size = New System.Drawing.Size(40, 40)
        Me.SimpleButton1.TabIndex = 227
        '
        'chkIdentificarClienteVenda
        '
        Me.chkIdentificarClienteVenda.Location = New System.Drawing.Point(42, 189)
        Me.chkIdentificarClienteVenda.Name = "chkIdentificarClienteVenda"
        Me.chkIdentificarClienteVenda.Properties.Caption = "Identificar Cliente na Venda"
        Me.chkIdentificarClienteVenda.Size = New System.Drawing.Size(231, 19)
        Me.chkIdentificarClienteVenda.TabIndex = 4
        '
        'chkPedirSenhaCancelamento
        '
        Me.chkPedirSenhaCancelamento.Location = New System.Drawing.Point(42, 166)
        Me.chkPedirSenhaCancelamento.Name = "chkPedirSenhaCancelamento"
        Me.chkPedirSenhaCancelamento.Properties.Caption = "Pedir Senha para Cancelamento da Venda"
        Me.chkPedirSenhaCancelamento.Size = New System.Drawing.Size(940, 19)
        Me.chkPedirSenhaCancelamento.TabIndex = 3
        '
        'chkSolicitarPessoas
        '
        Me.chkSolicitarPessoas.Location = New System.Drawing.Point(42, 143)
        Me.chkSolicitarPessoas.Name = "chkSolicitarPessoas"
        Me.chkSolicitarPessoas.Properties.Caption = "Solicitar nº Pessoas"
        Me.chkSolicitarPessoas.Size = New System.Drawing.Size(940, 19)
        Me.chkSolicitarPessoas.TabIndex = 2
        '
        'chkImpSenhaBalcao
        '
        Me.chkImpSenhaBalcao.Location = New System.Drawing.Point(42, 120)
        Me.chkImpSenhaBalcao.Name = "chkImpSenhaBalcao"
        Me.chkImpSenhaBalcao.Properties.Caption = "Imprimir Senha Balcão"
        Me.chkImpSenhaBalcao.Size = New System.Drawing.Size(940, 19)
        Me.chkImpSenhaBalcao.TabIndex = 1
        '
        'chkTicketComCodigoBarras
        '
        Me.chkTicketComCodigoBarras.Location = New System.Drawing.Point(66, 433)
        Me.chkTicketComCodigoBarras.Name = "chkTicketComCodigoBarras"
        Me.chkTicketComCodigoBarras.Properties.Caption = "Ticket com Código de Barras"
        Me.chkTicketComCodigoBarras.Size = New System.Drawing.Size(200, 19)
        Me.chkTicketComCodigoBarras.TabIndex = 7
        '
        'chkImpTicket1a1
        '
        Me.chkImpTicket1a1.Location = New System.Drawing.Point(54, 356)
        Me.chkImpTicket1a1.MaximumSize = New System.Drawing.Size(200, 0)
        Me.chkImpTicket1a1.MinimumSize = New System.Drawing.Size(200, 0)
        Me.chkImpTicket1a1.Name = "chkImpTicket1a1"
        Me.chkImpTicket1a1.Properties.Caption = "Imprimir Ticket 1 a 1"
        Me.chkImpTicket1a1.Size = New System.Drawing.Size(200, 19)
        Me.chkImpTicket1a1.TabIndex = 5
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(86, 30)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(213, 28)
        Me.LabelControl1.TabIndex = 25
        Me.LabelControl1.Text = "Controle de Vendas |"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(303, 30)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(146, 28)
        Me.LabelControl2.TabIndex = 26
        Me.LabelControl2.Text = "Módulo Balcão"
        '
        'btnSalvar
        '
        Me.btnSalvar.ImageOptions.Image = CType(resources.GetObject("btnSalvar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSalvar.Location = New System.Drawing.Point(832, 22)
        Me.btnSalvar.LookAndFeel.SkinName = "McSkin"
        Me.btnSalvar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSalvar.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnSalvar.MinimumSize = New System.Drawing.Size(150, 40)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnSalvar.Size = New System.Drawing.Size(150, 40)
        Me.btnSalvar.TabIndex = 8
        Me.btnSalvar.Text = "Salvar"
        '
        'chkImpProdutosBalcao
        '
        Me.chkImpProdutosBalcao.Location = New System.Drawing.Point(42, 97)
        Me.chkImpProdutosBalcao.Name = "chkImpProdutosBalcao"
        Me.chkImpProdutosBalcao.Properties.Caption = "Imprimir Produtos Balcão"
        Me.chkImpProdutosBalcao.Size = New System.Drawing.Size(940, 19)
        Me.chkImpProdutosBalcao.TabIndex = 0
        '
        'txtPalavraChave
        '
        Me.txtPalavraChave.EnterMoveNextControl = True
        Me.txtPalavraChave.Location = New System.Drawing.Point(66, 409)
        Me.txtPalavraChave.MaximumSize = New System.Drawing.Size(200, 0)
        Me.txtPalavraChave.MinimumSize = New System.Drawing.Size(200, 0)
        Me.txtPalavraChave.Name = "txtPalavraChave"
        Me.txtPalavraChave.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.txtPalavraChave.Properties.Appearance.Options.UseBorderColor = True
        Me.txtPalavraChave.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPalavraChave.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtPalavraChave.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPalavraChave.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtPalavraChave.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtPalavraChave.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPalavraChave.Size = New System.Drawing.Size(200, 20)
        Me.txtPalavraChave.TabIndex = 6
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem27, Me.LayoutControlItem23, Me.EmptySpaceItem6, Me.LayoutControlItem32, Me.EmptySpaceItem7, Me.SimpleSeparator1, Me.EmptySpaceItem1, Me.EmptySpaceItem4, Me.EmptySpaceItem8, Me.EmptySpaceItem5, Me.LayoutControlItem1, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.EmptySpaceItem14, Me.EmptySpaceItem3, Me.TabbedControlGroup1, Me.LayoutControlItem8, Me.lciMsgPedidoBalcao, Me.lciOpcaoIdentificacaoBalcao, Me.EmptySpaceItem2, Me.LayoutControlItem9, Me.lciPorcentagemServico, Me.EmptySpaceItem9, Me.lciServicoBalcaoPdv, Me.lciPorcentagemServicoBalcaoPdv})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(40, 40, 20, 40)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1024, 700)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.LabelControl1
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(44, 0)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(217, 53)
        Me.LayoutControlItem27.Text = "LayoutControlItem7"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.LabelControl2
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(261, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(150, 53)
        Me.LayoutControlItem23.Text = "LayoutControlItem6"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(411, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(379, 53)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.btnSalvar
        Me.LayoutControlItem32.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LayoutControlItem32.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(790, 0)
        Me.LayoutControlItem32.MaxSize = New System.Drawing.Size(154, 0)
        Me.LayoutControlItem32.MinSize = New System.Drawing.Size(154, 44)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(154, 53)
        Me.LayoutControlItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem32.Text = "LayoutControlItem18"
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 55)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(944, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 53)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(944, 2)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 65)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(944, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(252, 300)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(692, 158)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 630)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(944, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 270)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(944, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkImpProdutosBalcao
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 75)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(944, 23)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkImpSenhaBalcao
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 98)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(944, 23)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.chkSolicitarPessoas
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 121)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(944, 23)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.chkPedirSenhaCancelamento
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(944, 23)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.chkIdentificarClienteVenda
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 167)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(235, 0)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(235, 23)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(235, 24)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(0, 280)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(944, 10)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem14.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 290)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(944, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 300)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(252, 158)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.TabbedControlGroup1.Text = "t"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup2.AppearanceTabPage.Header.Options.UseFont = True
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.abaTicket1a1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(228, 112)
        Me.LayoutControlGroup2.Text = "Ticket 1 a 1"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkImpTicket1a1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(228, 23)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'abaTicket1a1
        '
        Me.abaTicket1a1.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.abaTicket1a1.AppearanceGroup.Options.UseFont = True
        Me.abaTicket1a1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem3})
        Me.abaTicket1a1.Location = New System.Drawing.Point(0, 23)
        Me.abaTicket1a1.Name = "abaTicket1a1"
        Me.abaTicket1a1.Size = New System.Drawing.Size(228, 89)
        Me.abaTicket1a1.Text = "Palavra Chave"
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtPalavraChave
        Me.LayoutControlItem12.CustomizationFormText = "Valor Taxa"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(204, 24)
        Me.LayoutControlItem12.Text = "Palavra Chave"
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.chkTicketComCodigoBarras
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(204, 23)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.SimpleButton1
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(44, 53)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'lciMsgPedidoBalcao
        '
        Me.lciMsgPedidoBalcao.Control = Me.txtMsgPadraoSms
        Me.lciMsgPedidoBalcao.Location = New System.Drawing.Point(0, 458)
        Me.lciMsgPedidoBalcao.MinSize = New System.Drawing.Size(153, 24)
        Me.lciMsgPedidoBalcao.Name = "lciMsgPedidoBalcao"
        Me.lciMsgPedidoBalcao.Size = New System.Drawing.Size(944, 172)
        Me.lciMsgPedidoBalcao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMsgPedidoBalcao.Text = "Mensagem Padrão Sms obs: [Numero Pedido] esta tag o sistema substitui com o nº do " &
    "pedido NÃO COLOQUE ACENTUAÇÃO"
        Me.lciMsgPedidoBalcao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciMsgPedidoBalcao.TextSize = New System.Drawing.Size(595, 13)
        '
        'lciOpcaoIdentificacaoBalcao
        '
        Me.lciOpcaoIdentificacaoBalcao.Control = Me.cboOpcaoIdentificacaoBalcao
        Me.lciOpcaoIdentificacaoBalcao.FillControlToClientArea = False
        Me.lciOpcaoIdentificacaoBalcao.Location = New System.Drawing.Point(235, 167)
        Me.lciOpcaoIdentificacaoBalcao.MaxSize = New System.Drawing.Size(259, 24)
        Me.lciOpcaoIdentificacaoBalcao.MinSize = New System.Drawing.Size(259, 24)
        Me.lciOpcaoIdentificacaoBalcao.Name = "lciOpcaoIdentificacaoBalcao"
        Me.lciOpcaoIdentificacaoBalcao.Size = New System.Drawing.Size(259, 24)
        Me.lciOpcaoIdentificacaoBalcao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOpcaoIdentificacaoBalcao.Text = "Opção"
        Me.lciOpcaoIdentificacaoBalcao.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciOpcaoIdentificacaoBalcao.TextSize = New System.Drawing.Size(50, 20)
        Me.lciOpcaoIdentificacaoBalcao.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(494, 167)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(450, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(450, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(450, 24)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.chkServicoBalcao
        Me.LayoutControlItem9.ControlAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 191)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(262, 19)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(262, 19)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 0, 0, 0)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(262, 40)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        Me.LayoutControlItem9.TrimClientAreaToControl = False
        '
        'lciPorcentagemServico
        '
        Me.lciPorcentagemServico.Control = Me.txtPorcentagemServico
        Me.lciPorcentagemServico.Location = New System.Drawing.Point(262, 191)
        Me.lciPorcentagemServico.MaxSize = New System.Drawing.Size(77, 0)
        Me.lciPorcentagemServico.MinSize = New System.Drawing.Size(77, 40)
        Me.lciPorcentagemServico.Name = "lciPorcentagemServico"
        Me.lciPorcentagemServico.Size = New System.Drawing.Size(77, 40)
        Me.lciPorcentagemServico.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPorcentagemServico.Text = "Porcentagem"
        Me.lciPorcentagemServico.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPorcentagemServico.TextSize = New System.Drawing.Size(595, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(339, 191)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(605, 40)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'chkServicoBalcaoPdv
        '
        Me.chkServicoBalcaoPdv.Location = New System.Drawing.Point(42, 253)
        Me.chkServicoBalcaoPdv.Name = "chkServicoBalcaoPdv"
        Me.chkServicoBalcaoPdv.Properties.Caption = "Cobrar Serviço Venda Balcão PDV"
        Me.chkServicoBalcaoPdv.Size = New System.Drawing.Size(200, 19)
        Me.chkServicoBalcaoPdv.TabIndex = 232
        '
        'lciServicoBalcaoPdv
        '
        Me.lciServicoBalcaoPdv.Control = Me.chkServicoBalcaoPdv
        Me.lciServicoBalcaoPdv.Location = New System.Drawing.Point(0, 231)
        Me.lciServicoBalcaoPdv.MaxSize = New System.Drawing.Size(204, 23)
        Me.lciServicoBalcaoPdv.MinSize = New System.Drawing.Size(79, 23)
        Me.lciServicoBalcaoPdv.Name = "lciServicoBalcaoPdv"
        Me.lciServicoBalcaoPdv.Size = New System.Drawing.Size(204, 39)
        Me.lciServicoBalcaoPdv.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciServicoBalcaoPdv.TextSize = New System.Drawing.Size(0, 0)
        Me.lciServicoBalcaoPdv.TextVisible = False
        '
        'txtPorcentagemServicoPdv
        '
        Me.txtPorcentagemServicoPdv.Location = New System.Drawing.Point(246, 269)
        Me.txtPorcentagemServicoPdv.Name = "txtPorcentagemServicoPdv"
        Me.txtPorcentagemServicoPdv.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorcentagemServicoPdv.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorcentagemServicoPdv.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPorcentagemServicoPdv.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPorcentagemServicoPdv.Size = New System.Drawing.Size(75, 20)
        Me.txtPorcentagemServicoPdv.TabIndex = 233
        '
        'lciPorcentagemServicoBalcaoPdv
        '
        Me.lciPorcentagemServicoBalcaoPdv.Control = Me.txtPorcentagemServicoPdv
        Me.lciPorcentagemServicoBalcaoPdv.Location = New System.Drawing.Point(204, 231)
        Me.lciPorcentagemServicoBalcaoPdv.MaxSize = New System.Drawing.Size(79, 39)
        Me.lciPorcentagemServicoBalcaoPdv.MinSize = New System.Drawing.Size(1, 39)
        Me.lciPorcentagemServicoBalcaoPdv.Name = "lciPorcentagemServicoBalcaoPdv"
        Me.lciPorcentagemServicoBalcaoPdv.Size = New System.Drawing.Size(740, 39)
        Me.lciPorcentagemServicoBalcaoPdv.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPorcentagemServicoBalcaoPdv.Text = "Porcentagem"
        Me.lciPorcentagemServicoBalcaoPdv.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPorcentagemServicoBalcaoPdv.TextSize = New System.Drawing.Size(595, 13)
        '
        'frm_controle_vendas_balcao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_controle_vendas_balcao"
        Me.ShowInTaskbar = False
        Me.Text = "frm_controle_vendas_balcao"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtPorcentagemServico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkServicoBalcao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOpcaoIdentificacaoBalcao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMsgPadraoSms.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIdentificarClienteVenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPedirSenhaCancelamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSolicitarPessoas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImpSenhaBalcao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTicketComCodigoBarras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImpTicket1a1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImpProdutosBalcao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPalavraChave.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaTicket1a1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMsgPedidoBalcao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOpcaoIdentificacaoBalcao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPorcentagemServico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkServicoBalcaoPdv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciServicoBalcaoPdv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorcentagemServicoPdv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPorcentagemServicoBalcaoPdv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSalvar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkImpProdutosBalcao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkImpTicket1a1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtPalavraChave As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents abaTicket1a1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkTicketComCodigoBarras As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkImpSenhaBalcao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkSolicitarPessoas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkPedirSenhaCancelamento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkIdentificarClienteVenda As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtMsgPadraoSms As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciMsgPedidoBalcao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboOpcaoIdentificacaoBalcao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciOpcaoIdentificacaoBalcao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtPorcentagemServico As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkServicoBalcao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPorcentagemServico As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtPorcentagemServicoPdv As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkServicoBalcaoPdv As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciServicoBalcaoPdv As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPorcentagemServicoBalcaoPdv As DevExpress.XtraLayout.LayoutControlItem
End Class
