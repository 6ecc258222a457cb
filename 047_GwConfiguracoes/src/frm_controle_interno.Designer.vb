Partial Class frm_controle_interno
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_controle_interno))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.chkAutoAtendimentoNotificaComandaBaixaMesa = New DevExpress.XtraEditors.CheckEdit()
        Me.txtValorMinimoBalcao = New DevExpress.XtraEditors.TextEdit()
        Me.chkAutoPagamento = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFtp3 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFtp2 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFtp1 = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbLayoutGuardiaoWeb = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboEstoquePadrao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtLinkCardapioExterno = New DevExpress.XtraEditors.TextEdit()
        Me.chkCardapioExterno = New DevExpress.XtraEditors.CheckEdit()
        Me.txtTelefoneGerencia = New DevExpress.XtraEditors.TextEdit()
        Me.txtDddGerencia = New DevExpress.XtraEditors.TextEdit()
        Me.chkGerenciaWhatsapp = New DevExpress.XtraEditors.CheckEdit()
        Me.chkLiberarMesaMedianteValidacao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAutoAtendimentoMesa = New DevExpress.XtraEditors.CheckEdit()
        Me.chkExportarVersaoAnterior = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.chkHabilitarControleCheckOut = New DevExpress.XtraEditors.CheckEdit()
        Me.chkExportacaoProdutoDelivery = New DevExpress.XtraEditors.CheckEdit()
        Me.chkChecagemStatusSistema = New DevExpress.XtraEditors.CheckEdit()
        Me.chkChecagemCompras = New DevExpress.XtraEditors.CheckEdit()
        Me.chkEnvioFechamentoCaixa = New DevExpress.XtraEditors.CheckEdit()
        Me.chkRealizarbaixaFechamentos = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTrabalharCheckOutBaixaEstoque = New DevExpress.XtraEditors.CheckEdit()
        Me.chkBaixarVendaPortal = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNaoPermitirCadastros = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.chkAtualizarVendasGwLive = New DevExpress.XtraEditors.CheckEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem17 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem18 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgFtp = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lctFtp1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFtp2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFtp3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciExportaCadastroVersaoAntiga = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciEstoquePadrao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcgGwProvedor = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.lgcAutoAtendimentoMesa = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkCardapioExterno = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtLinkCardapioExterno = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkWhatsappGerencia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtDddGerencia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtTelefoneGerencia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAutoPagamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciValorMinimo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.chkAutoAtendimentoNotificaComandaBaixaMesa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorMinimoBalcao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutoPagamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFtp3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFtp2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFtp1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLayoutGuardiaoWeb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEstoquePadrao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLinkCardapioExterno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCardapioExterno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefoneGerencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDddGerencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGerenciaWhatsapp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLiberarMesaMedianteValidacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutoAtendimentoMesa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExportarVersaoAnterior.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHabilitarControleCheckOut.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExportacaoProdutoDelivery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkChecagemStatusSistema.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkChecagemCompras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEnvioFechamentoCaixa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRealizarbaixaFechamentos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTrabalharCheckOutBaixaEstoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBaixarVendaPortal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNaoPermitirCadastros.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAtualizarVendasGwLive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgFtp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lctFtp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFtp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFtp3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciExportaCadastroVersaoAntiga, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEstoquePadrao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgGwProvedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lgcAutoAtendimentoMesa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkCardapioExterno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtLinkCardapioExterno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkWhatsappGerencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtDddGerencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtTelefoneGerencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAutoPagamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciValorMinimo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.chkAutoAtendimentoNotificaComandaBaixaMesa)
        Me.LayoutControl1.Controls.Add(Me.txtValorMinimoBalcao)
        Me.LayoutControl1.Controls.Add(Me.chkAutoPagamento)
        Me.LayoutControl1.Controls.Add(Me.chkFtp3)
        Me.LayoutControl1.Controls.Add(Me.chkFtp2)
        Me.LayoutControl1.Controls.Add(Me.chkFtp1)
        Me.LayoutControl1.Controls.Add(Me.cmbLayoutGuardiaoWeb)
        Me.LayoutControl1.Controls.Add(Me.cboEstoquePadrao)
        Me.LayoutControl1.Controls.Add(Me.txtLinkCardapioExterno)
        Me.LayoutControl1.Controls.Add(Me.chkCardapioExterno)
        Me.LayoutControl1.Controls.Add(Me.txtTelefoneGerencia)
        Me.LayoutControl1.Controls.Add(Me.txtDddGerencia)
        Me.LayoutControl1.Controls.Add(Me.chkGerenciaWhatsapp)
        Me.LayoutControl1.Controls.Add(Me.chkLiberarMesaMedianteValidacao)
        Me.LayoutControl1.Controls.Add(Me.chkAutoAtendimentoMesa)
        Me.LayoutControl1.Controls.Add(Me.chkExportarVersaoAnterior)
        Me.LayoutControl1.Controls.Add(Me.LabelControl3)
        Me.LayoutControl1.Controls.Add(Me.chkHabilitarControleCheckOut)
        Me.LayoutControl1.Controls.Add(Me.chkExportacaoProdutoDelivery)
        Me.LayoutControl1.Controls.Add(Me.chkChecagemStatusSistema)
        Me.LayoutControl1.Controls.Add(Me.chkChecagemCompras)
        Me.LayoutControl1.Controls.Add(Me.chkEnvioFechamentoCaixa)
        Me.LayoutControl1.Controls.Add(Me.chkRealizarbaixaFechamentos)
        Me.LayoutControl1.Controls.Add(Me.chkTrabalharCheckOutBaixaEstoque)
        Me.LayoutControl1.Controls.Add(Me.chkBaixarVendaPortal)
        Me.LayoutControl1.Controls.Add(Me.chkNaoPermitirCadastros)
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.LabelControl2)
        Me.LayoutControl1.Controls.Add(Me.btnSalvar)
        Me.LayoutControl1.Controls.Add(Me.chkAtualizarVendasGwLive)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1071, 408, 650, 400))
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1024, 700)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'chkAutoAtendimentoNotificaComandaBaixaMesa
        '
        Me.chkAutoAtendimentoNotificaComandaBaixaMesa.Location = New System.Drawing.Point(464, 441)
        Me.chkAutoAtendimentoNotificaComandaBaixaMesa.Name = "chkAutoAtendimentoNotificaComandaBaixaMesa"
        Me.chkAutoAtendimentoNotificaComandaBaixaMesa.Properties.Caption = "Notificar comandas garçom no pagamento de uma mesa"
        Me.chkAutoAtendimentoNotificaComandaBaixaMesa.Size = New System.Drawing.Size(289, 19)
        Me.chkAutoAtendimentoNotificaComandaBaixaMesa.TabIndex = 243
        '
        'txtValorMinimoBalcao
        '
        Me.txtValorMinimoBalcao.Location = New System.Drawing.Point(464, 417)
        Me.txtValorMinimoBalcao.Name = "txtValorMinimoBalcao"
        Me.txtValorMinimoBalcao.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorMinimoBalcao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorMinimoBalcao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValorMinimoBalcao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValorMinimoBalcao.Size = New System.Drawing.Size(289, 20)
        Me.txtValorMinimoBalcao.TabIndex = 242
        '
        'chkAutoPagamento
        '
        Me.chkAutoPagamento.Location = New System.Drawing.Point(464, 378)
        Me.chkAutoPagamento.Name = "chkAutoPagamento"
        Me.chkAutoPagamento.Properties.Caption = "Aceitar Pagamento"
        Me.chkAutoPagamento.Size = New System.Drawing.Size(289, 19)
        Me.chkAutoPagamento.TabIndex = 241
        '
        'chkFtp3
        '
        Me.chkFtp3.Location = New System.Drawing.Point(236, 315)
        Me.chkFtp3.Name = "chkFtp3"
        Me.chkFtp3.Properties.Caption = "Ftp 3"
        Me.chkFtp3.Size = New System.Drawing.Size(166, 19)
        Me.chkFtp3.TabIndex = 240
        '
        'chkFtp2
        '
        Me.chkFtp2.Location = New System.Drawing.Point(157, 315)
        Me.chkFtp2.Name = "chkFtp2"
        Me.chkFtp2.Properties.Caption = "Ftp 2"
        Me.chkFtp2.Size = New System.Drawing.Size(75, 19)
        Me.chkFtp2.TabIndex = 239
        '
        'chkFtp1
        '
        Me.chkFtp1.Location = New System.Drawing.Point(78, 315)
        Me.chkFtp1.Name = "chkFtp1"
        Me.chkFtp1.Properties.Caption = "Ftp 1"
        Me.chkFtp1.Size = New System.Drawing.Size(75, 19)
        Me.chkFtp1.TabIndex = 238
        '
        'cmbLayoutGuardiaoWeb
        '
        Me.cmbLayoutGuardiaoWeb.Location = New System.Drawing.Point(198, 452)
        Me.cmbLayoutGuardiaoWeb.Name = "cmbLayoutGuardiaoWeb"
        Me.cmbLayoutGuardiaoWeb.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbLayoutGuardiaoWeb.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbLayoutGuardiaoWeb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLayoutGuardiaoWeb.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbLayoutGuardiaoWeb.Size = New System.Drawing.Size(216, 20)
        Me.cmbLayoutGuardiaoWeb.TabIndex = 237
        '
        'cboEstoquePadrao
        '
        Me.cboEstoquePadrao.Location = New System.Drawing.Point(198, 530)
        Me.cboEstoquePadrao.Name = "cboEstoquePadrao"
        Me.cboEstoquePadrao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEstoquePadrao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboEstoquePadrao.Size = New System.Drawing.Size(567, 20)
        Me.cboEstoquePadrao.TabIndex = 236
        '
        'txtLinkCardapioExterno
        '
        Me.txtLinkCardapioExterno.Enabled = False
        Me.txtLinkCardapioExterno.Location = New System.Drawing.Point(464, 354)
        Me.txtLinkCardapioExterno.Name = "txtLinkCardapioExterno"
        Me.txtLinkCardapioExterno.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLinkCardapioExterno.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtLinkCardapioExterno.Size = New System.Drawing.Size(289, 20)
        Me.txtLinkCardapioExterno.TabIndex = 235
        '
        'chkCardapioExterno
        '
        Me.chkCardapioExterno.Location = New System.Drawing.Point(464, 315)
        Me.chkCardapioExterno.Name = "chkCardapioExterno"
        Me.chkCardapioExterno.Properties.Caption = "Cardápio externo"
        Me.chkCardapioExterno.Size = New System.Drawing.Size(289, 19)
        Me.chkCardapioExterno.TabIndex = 234
        '
        'txtTelefoneGerencia
        '
        Me.txtTelefoneGerencia.Enabled = False
        Me.txtTelefoneGerencia.Location = New System.Drawing.Point(494, 291)
        Me.txtTelefoneGerencia.Name = "txtTelefoneGerencia"
        Me.txtTelefoneGerencia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTelefoneGerencia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTelefoneGerencia.Properties.MaxLength = 9
        Me.txtTelefoneGerencia.Size = New System.Drawing.Size(259, 20)
        Me.txtTelefoneGerencia.TabIndex = 233
        '
        'txtDddGerencia
        '
        Me.txtDddGerencia.Enabled = False
        Me.txtDddGerencia.Location = New System.Drawing.Point(464, 291)
        Me.txtDddGerencia.Name = "txtDddGerencia"
        Me.txtDddGerencia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDddGerencia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDddGerencia.Properties.MaxLength = 2
        Me.txtDddGerencia.Size = New System.Drawing.Size(26, 20)
        Me.txtDddGerencia.TabIndex = 232
        '
        'chkGerenciaWhatsapp
        '
        Me.chkGerenciaWhatsapp.Location = New System.Drawing.Point(464, 252)
        Me.chkGerenciaWhatsapp.Name = "chkGerenciaWhatsapp"
        Me.chkGerenciaWhatsapp.Properties.Caption = "Whastapp Fale Conosco"
        Me.chkGerenciaWhatsapp.Size = New System.Drawing.Size(289, 19)
        Me.chkGerenciaWhatsapp.TabIndex = 231
        '
        'chkLiberarMesaMedianteValidacao
        '
        Me.chkLiberarMesaMedianteValidacao.Enabled = False
        Me.chkLiberarMesaMedianteValidacao.Location = New System.Drawing.Point(464, 229)
        Me.chkLiberarMesaMedianteValidacao.Name = "chkLiberarMesaMedianteValidacao"
        Me.chkLiberarMesaMedianteValidacao.Properties.Caption = "Liberar Mesa Mediante Validação"
        Me.chkLiberarMesaMedianteValidacao.Size = New System.Drawing.Size(289, 19)
        ToolTipTitleItem1.Text = "Auto Atendimento Mesa"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Impede que o cliente faça pedidos na mesa Até que o atendente libere a mesa atrav" &
    "és do App Comanda. "
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.chkLiberarMesaMedianteValidacao.SuperTip = SuperToolTip1
        Me.chkLiberarMesaMedianteValidacao.TabIndex = 230
        '
        'chkAutoAtendimentoMesa
        '
        Me.chkAutoAtendimentoMesa.Location = New System.Drawing.Point(464, 206)
        Me.chkAutoAtendimentoMesa.Name = "chkAutoAtendimentoMesa"
        Me.chkAutoAtendimentoMesa.Properties.Caption = "Habilitar Auto Atendimento"
        Me.chkAutoAtendimentoMesa.Size = New System.Drawing.Size(289, 19)
        ToolTipTitleItem2.Text = "Auto Atendimento mesa"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Envia dados do servidor caixa para o link de pedidos, para o cliente efetuar o pe" &
    "dido na mesa. (Necessário reiniciar o DefaultPool no IIS)"
        ToolTipTitleItem3.LeftIndent = 6
        ToolTipTitleItem3.Text = "Habilite esta função apenas no servidor caixa da loja." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ATENÇÃO!!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NÃO HABILITE ESTA OPÇÃO EM MAIS DE UM SERV" &
    "IDOR DA MESMA LOJA, CADA LOJA PODE TER APENAS UM SERVIDOR DE AUTO ATENDIMENTO."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        Me.chkAutoAtendimentoMesa.SuperTip = SuperToolTip2
        Me.chkAutoAtendimentoMesa.TabIndex = 229
        '
        'chkExportarVersaoAnterior
        '
        Me.chkExportarVersaoAnterior.Location = New System.Drawing.Point(66, 350)
        Me.chkExportarVersaoAnterior.Name = "chkExportarVersaoAnterior"
        Me.chkExportarVersaoAnterior.Properties.Caption = "Exportar Cadastro Versao Anterior"
        Me.chkExportarVersaoAnterior.Size = New System.Drawing.Size(348, 19)
        Me.chkExportarVersaoAnterior.TabIndex = 228
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(66, 686)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(269, 13)
        Me.LabelControl3.TabIndex = 37
        Me.LabelControl3.Text = "NUNCA HABILITE ESTA FUNÇÃO NA CENTRAL ADM"
        '
        'chkHabilitarControleCheckOut
        '
        Me.chkHabilitarControleCheckOut.EnterMoveNextControl = True
        Me.chkHabilitarControleCheckOut.Location = New System.Drawing.Point(66, 554)
        Me.chkHabilitarControleCheckOut.MaximumSize = New System.Drawing.Size(336, 0)
        Me.chkHabilitarControleCheckOut.MinimumSize = New System.Drawing.Size(336, 0)
        Me.chkHabilitarControleCheckOut.Name = "chkHabilitarControleCheckOut"
        Me.chkHabilitarControleCheckOut.Properties.Caption = "Habilitar Controle de Check Out nesta Estação"
        Me.chkHabilitarControleCheckOut.Size = New System.Drawing.Size(336, 19)
        Me.chkHabilitarControleCheckOut.TabIndex = 7
        '
        'chkExportacaoProdutoDelivery
        '
        Me.chkExportacaoProdutoDelivery.EnterMoveNextControl = True
        Me.chkExportacaoProdutoDelivery.Location = New System.Drawing.Point(66, 228)
        Me.chkExportacaoProdutoDelivery.Name = "chkExportacaoProdutoDelivery"
        Me.chkExportacaoProdutoDelivery.Properties.Caption = "Exportação de Produto (Delivery Online)"
        Me.chkExportacaoProdutoDelivery.Size = New System.Drawing.Size(348, 19)
        Me.chkExportacaoProdutoDelivery.TabIndex = 2
        '
        'chkChecagemStatusSistema
        '
        Me.chkChecagemStatusSistema.EnterMoveNextControl = True
        Me.chkChecagemStatusSistema.Location = New System.Drawing.Point(66, 429)
        Me.chkChecagemStatusSistema.Name = "chkChecagemStatusSistema"
        Me.chkChecagemStatusSistema.Properties.Caption = "Checagem de Status Sistema"
        Me.chkChecagemStatusSistema.Size = New System.Drawing.Size(348, 19)
        Me.chkChecagemStatusSistema.TabIndex = 6
        '
        'chkChecagemCompras
        '
        Me.chkChecagemCompras.EnterMoveNextControl = True
        Me.chkChecagemCompras.Location = New System.Drawing.Point(66, 406)
        Me.chkChecagemCompras.Name = "chkChecagemCompras"
        Me.chkChecagemCompras.Properties.Caption = "Checagem Compras"
        Me.chkChecagemCompras.Size = New System.Drawing.Size(348, 19)
        Me.chkChecagemCompras.TabIndex = 5
        '
        'chkEnvioFechamentoCaixa
        '
        Me.chkEnvioFechamentoCaixa.EnterMoveNextControl = True
        Me.chkEnvioFechamentoCaixa.Location = New System.Drawing.Point(66, 373)
        Me.chkEnvioFechamentoCaixa.Name = "chkEnvioFechamentoCaixa"
        Me.chkEnvioFechamentoCaixa.Properties.Caption = "Envio de Fechamento de Caixa "
        Me.chkEnvioFechamentoCaixa.Size = New System.Drawing.Size(348, 19)
        ToolTipTitleItem4.Text = "Envio de Fechamento"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Envia o Fechamento de Caixa  para a Central Administrativa"
        ToolTipTitleItem5.LeftIndent = 6
        ToolTipTitleItem5.Text = "Cydarel"
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        Me.chkEnvioFechamentoCaixa.SuperTip = SuperToolTip3
        Me.chkEnvioFechamentoCaixa.TabIndex = 4
        '
        'chkRealizarbaixaFechamentos
        '
        Me.chkRealizarbaixaFechamentos.EnterMoveNextControl = True
        Me.chkRealizarbaixaFechamentos.Location = New System.Drawing.Point(66, 261)
        Me.chkRealizarbaixaFechamentos.Name = "chkRealizarbaixaFechamentos"
        Me.chkRealizarbaixaFechamentos.Properties.Caption = "Realizar a Baixa de Fechamentos (Habilite somente na Central ADM)"
        Me.chkRealizarbaixaFechamentos.Size = New System.Drawing.Size(348, 19)
        ToolTipTitleItem6.Text = "Baixa de Fechamentos"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Baixa os Fechamentos de Caixa que foram enviados. SOMENTE HABILITE ESTA CONFIGURA" &
    "ÇÃO NA CENTRAL ADM"
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "Cydarel"
        SuperToolTip4.Items.Add(ToolTipTitleItem6)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        Me.chkRealizarbaixaFechamentos.SuperTip = SuperToolTip4
        Me.chkRealizarbaixaFechamentos.TabIndex = 3
        '
        'chkTrabalharCheckOutBaixaEstoque
        '
        Me.chkTrabalharCheckOutBaixaEstoque.EnterMoveNextControl = True
        Me.chkTrabalharCheckOutBaixaEstoque.Location = New System.Drawing.Point(66, 577)
        Me.chkTrabalharCheckOutBaixaEstoque.Name = "chkTrabalharCheckOutBaixaEstoque"
        Me.chkTrabalharCheckOutBaixaEstoque.Properties.Caption = "Trabalhar com CheckOut para Baixa de Estoque"
        Me.chkTrabalharCheckOutBaixaEstoque.Size = New System.Drawing.Size(699, 19)
        Me.chkTrabalharCheckOutBaixaEstoque.TabIndex = 8
        '
        'chkBaixarVendaPortal
        '
        Me.chkBaixarVendaPortal.EnterMoveNextControl = True
        Me.chkBaixarVendaPortal.Location = New System.Drawing.Point(66, 205)
        Me.chkBaixarVendaPortal.Name = "chkBaixarVendaPortal"
        Me.chkBaixarVendaPortal.Properties.Caption = "Baixar Venda Portal (Delivery)"
        Me.chkBaixarVendaPortal.Size = New System.Drawing.Size(348, 19)
        Me.chkBaixarVendaPortal.TabIndex = 1
        '
        'chkNaoPermitirCadastros
        '
        Me.chkNaoPermitirCadastros.EnterMoveNextControl = True
        Me.chkNaoPermitirCadastros.Location = New System.Drawing.Point(66, 182)
        Me.chkNaoPermitirCadastros.Name = "chkNaoPermitirCadastros"
        Me.chkNaoPermitirCadastros.Properties.Caption = "Não Permitir Cadastros"
        Me.chkNaoPermitirCadastros.Size = New System.Drawing.Size(348, 19)
        Me.chkNaoPermitirCadastros.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(86, 30)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(182, 28)
        Me.LabelControl1.TabIndex = 25
        Me.LabelControl1.Text = "Controle Interno |"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(272, 30)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(105, 28)
        Me.LabelControl2.TabIndex = 26
        Me.LabelControl2.Text = "Configurar"
        '
        'btnSalvar
        '
        Me.btnSalvar.ImageOptions.Image = CType(resources.GetObject("btnSalvar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSalvar.Location = New System.Drawing.Point(815, 22)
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
        'chkAtualizarVendasGwLive
        '
        Me.chkAtualizarVendasGwLive.EnterMoveNextControl = True
        Me.chkAtualizarVendasGwLive.Location = New System.Drawing.Point(66, 653)
        Me.chkAtualizarVendasGwLive.MaximumSize = New System.Drawing.Size(336, 0)
        Me.chkAtualizarVendasGwLive.MinimumSize = New System.Drawing.Size(336, 0)
        Me.chkAtualizarVendasGwLive.Name = "chkAtualizarVendasGwLive"
        Me.chkAtualizarVendasGwLive.Properties.Caption = "Atualizar Vendas Cydarel Live"
        Me.chkAtualizarVendasGwLive.Size = New System.Drawing.Size(336, 19)
        Me.chkAtualizarVendasGwLive.TabIndex = 9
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
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem27, Me.LayoutControlItem23, Me.EmptySpaceItem6, Me.LayoutControlItem32, Me.EmptySpaceItem7, Me.EmptySpaceItem1, Me.SimpleSeparator1, Me.EmptySpaceItem10, Me.EmptySpaceItem11, Me.EmptySpaceItem8, Me.EmptySpaceItem13, Me.EmptySpaceItem16, Me.TabbedControlGroup2, Me.LayoutControlItem29})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(40, 40, 20, 40)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1007, 795)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.LabelControl1
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(44, 0)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(186, 53)
        Me.LayoutControlItem27.Text = "LayoutControlItem7"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.LabelControl2
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(230, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(109, 53)
        Me.LayoutControlItem23.Text = "LayoutControlItem6"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(339, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(434, 53)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.btnSalvar
        Me.LayoutControlItem32.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LayoutControlItem32.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(773, 0)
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
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(927, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 65)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(927, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 53)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(927, 2)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 725)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(927, 10)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 715)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(927, 10)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 75)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(927, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(751, 85)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(176, 620)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem13.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(0, 705)
        Me.EmptySpaceItem16.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(927, 10)
        Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem16.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabbedControlGroup2
        '
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 85)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup3
        Me.TabbedControlGroup2.SelectedTabPageIndex = 0
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(751, 620)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3})
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup3.AppearanceTabPage.Header.Options.UseFont = True
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5, Me.LayoutControlGroup2, Me.EmptySpaceItem15, Me.LayoutControlGroup4, Me.lcgGwProvedor, Me.EmptySpaceItem5, Me.EmptySpaceItem2})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(727, 574)
        Me.LayoutControlGroup3.Text = "Configuração"
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup5.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem2, Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem8, Me.EmptySpaceItem9, Me.LayoutControlItem5, Me.EmptySpaceItem17, Me.EmptySpaceItem18, Me.LayoutControlItem14, Me.lcgFtp, Me.LayoutControlItem6, Me.lciExportaCadastroVersaoAntiga})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(376, 347)
        Me.LayoutControlGroup5.Text = "Guardião Web "
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.chkChecagemCompras
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 234)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(352, 23)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkChecagemStatusSistema
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 257)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(352, 23)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkNaoPermitirCadastros
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 10)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(352, 23)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.chkBaixarVendaPortal
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 33)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(352, 23)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.chkExportacaoProdutoDelivery
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 56)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(352, 23)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 79)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(350, 10)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(350, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(352, 10)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.chkRealizarbaixaFechamentos
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 89)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(352, 23)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem17.MaxSize = New System.Drawing.Size(350, 10)
        Me.EmptySpaceItem17.MinSize = New System.Drawing.Size(350, 10)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(352, 10)
        Me.EmptySpaceItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem17.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.AllowHotTrack = False
        Me.EmptySpaceItem18.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(0, 224)
        Me.EmptySpaceItem18.MaxSize = New System.Drawing.Size(350, 10)
        Me.EmptySpaceItem18.MinSize = New System.Drawing.Size(350, 10)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(352, 10)
        Me.EmptySpaceItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem18.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem18.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.cmbLayoutGuardiaoWeb
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 280)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(352, 24)
        Me.LayoutControlItem14.Text = "Layout Guardião Web"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(129, 13)
        '
        'lcgFtp
        '
        Me.lcgFtp.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lctFtp1, Me.lciFtp2, Me.lciFtp3})
        Me.lcgFtp.Location = New System.Drawing.Point(0, 112)
        Me.lcgFtp.Name = "lcgFtp"
        Me.lcgFtp.Size = New System.Drawing.Size(352, 66)
        Me.lcgFtp.Text = "Recebe Fechamento por FTP"
        '
        'lctFtp1
        '
        Me.lctFtp1.Control = Me.chkFtp1
        Me.lctFtp1.Location = New System.Drawing.Point(0, 0)
        Me.lctFtp1.MaxSize = New System.Drawing.Size(79, 23)
        Me.lctFtp1.MinSize = New System.Drawing.Size(79, 23)
        Me.lctFtp1.Name = "lctFtp1"
        Me.lctFtp1.Size = New System.Drawing.Size(79, 23)
        Me.lctFtp1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lctFtp1.TextSize = New System.Drawing.Size(0, 0)
        Me.lctFtp1.TextVisible = False
        '
        'lciFtp2
        '
        Me.lciFtp2.Control = Me.chkFtp2
        Me.lciFtp2.Location = New System.Drawing.Point(79, 0)
        Me.lciFtp2.MaxSize = New System.Drawing.Size(79, 0)
        Me.lciFtp2.MinSize = New System.Drawing.Size(51, 23)
        Me.lciFtp2.Name = "lciFtp2"
        Me.lciFtp2.Size = New System.Drawing.Size(79, 23)
        Me.lciFtp2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFtp2.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFtp2.TextVisible = False
        '
        'lciFtp3
        '
        Me.lciFtp3.Control = Me.chkFtp3
        Me.lciFtp3.Location = New System.Drawing.Point(158, 0)
        Me.lciFtp3.Name = "lciFtp3"
        Me.lciFtp3.Size = New System.Drawing.Size(170, 23)
        Me.lciFtp3.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFtp3.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.chkEnvioFechamentoCaixa
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 201)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(352, 23)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        Me.LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciExportaCadastroVersaoAntiga
        '
        Me.lciExportaCadastroVersaoAntiga.Control = Me.chkExportarVersaoAnterior
        Me.lciExportaCadastroVersaoAntiga.Location = New System.Drawing.Point(0, 178)
        Me.lciExportaCadastroVersaoAntiga.Name = "lciExportaCadastroVersaoAntiga"
        Me.lciExportaCadastroVersaoAntiga.Size = New System.Drawing.Size(352, 23)
        Me.lciExportaCadastroVersaoAntiga.TextSize = New System.Drawing.Size(0, 0)
        Me.lciExportaCadastroVersaoAntiga.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem4, Me.EmptySpaceItem14, Me.lciEstoquePadrao})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 357)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(727, 114)
        Me.LayoutControlGroup2.Text = "Estoque"
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.chkHabilitarControleCheckOut
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 25)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(703, 23)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        Me.LayoutControlItem10.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkTrabalharCheckOutBaixaEstoque
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(703, 23)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        Me.LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(350, 1)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(350, 1)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(703, 1)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem14.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciEstoquePadrao
        '
        Me.lciEstoquePadrao.Control = Me.cboEstoquePadrao
        Me.lciEstoquePadrao.Location = New System.Drawing.Point(0, 1)
        Me.lciEstoquePadrao.MinSize = New System.Drawing.Size(160, 24)
        Me.lciEstoquePadrao.Name = "lciEstoquePadrao"
        Me.lciEstoquePadrao.Size = New System.Drawing.Size(703, 24)
        Me.lciEstoquePadrao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEstoquePadrao.Text = "Estoque Padrão (NENHUM)"
        Me.lciEstoquePadrao.TextSize = New System.Drawing.Size(129, 13)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(0, 471)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(727, 10)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem15.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup4.CustomizationFormText = "Check Out"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem9, Me.EmptySpaceItem12})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 481)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(727, 93)
        Me.LayoutControlGroup4.Text = "App Cydarel Live"
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.chkAtualizarVendasGwLive
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(703, 23)
        Me.LayoutControlItem11.Text = "LayoutControlItem10"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.LabelControl3
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 33)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(703, 17)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 23)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(350, 10)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(350, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(703, 10)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgGwProvedor
        '
        Me.lcgGwProvedor.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgGwProvedor.AppearanceGroup.Options.UseFont = True
        Me.lcgGwProvedor.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.lcgGwProvedor.Location = New System.Drawing.Point(386, 0)
        Me.lcgGwProvedor.Name = "lcgGwProvedor"
        Me.lcgGwProvedor.Size = New System.Drawing.Size(341, 347)
        Me.lcgGwProvedor.Text = "Cydarel Provedor"
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.lgcAutoAtendimentoMesa
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(317, 304)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lgcAutoAtendimentoMesa})
        '
        'lgcAutoAtendimentoMesa
        '
        Me.lgcAutoAtendimentoMesa.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem13, Me.lciChkCardapioExterno, Me.lciTxtLinkCardapioExterno, Me.lciChkWhatsappGerencia, Me.lciTxtDddGerencia, Me.lciTxtTelefoneGerencia, Me.lciAutoPagamento, Me.lciValorMinimo, Me.LayoutControlItem15})
        Me.lgcAutoAtendimentoMesa.Location = New System.Drawing.Point(0, 0)
        Me.lgcAutoAtendimentoMesa.Name = "lgcAutoAtendimentoMesa"
        Me.lgcAutoAtendimentoMesa.Size = New System.Drawing.Size(293, 258)
        Me.lgcAutoAtendimentoMesa.Text = "Auto Atendimento"
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.chkAutoAtendimentoMesa
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(293, 23)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.chkLiberarMesaMedianteValidacao
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(293, 23)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        Me.LayoutControlItem13.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciChkCardapioExterno
        '
        Me.lciChkCardapioExterno.Control = Me.chkCardapioExterno
        Me.lciChkCardapioExterno.Location = New System.Drawing.Point(0, 109)
        Me.lciChkCardapioExterno.Name = "lciChkCardapioExterno"
        Me.lciChkCardapioExterno.Size = New System.Drawing.Size(293, 23)
        Me.lciChkCardapioExterno.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkCardapioExterno.TextVisible = False
        '
        'lciTxtLinkCardapioExterno
        '
        Me.lciTxtLinkCardapioExterno.Control = Me.txtLinkCardapioExterno
        Me.lciTxtLinkCardapioExterno.Location = New System.Drawing.Point(0, 132)
        Me.lciTxtLinkCardapioExterno.Name = "lciTxtLinkCardapioExterno"
        Me.lciTxtLinkCardapioExterno.Size = New System.Drawing.Size(293, 40)
        Me.lciTxtLinkCardapioExterno.Text = "Link cardápio externo"
        Me.lciTxtLinkCardapioExterno.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtLinkCardapioExterno.TextSize = New System.Drawing.Size(129, 13)
        '
        'lciChkWhatsappGerencia
        '
        Me.lciChkWhatsappGerencia.Control = Me.chkGerenciaWhatsapp
        Me.lciChkWhatsappGerencia.Location = New System.Drawing.Point(0, 46)
        Me.lciChkWhatsappGerencia.Name = "lciChkWhatsappGerencia"
        Me.lciChkWhatsappGerencia.Size = New System.Drawing.Size(293, 23)
        Me.lciChkWhatsappGerencia.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkWhatsappGerencia.TextVisible = False
        '
        'lciTxtDddGerencia
        '
        Me.lciTxtDddGerencia.Control = Me.txtDddGerencia
        Me.lciTxtDddGerencia.Location = New System.Drawing.Point(0, 69)
        Me.lciTxtDddGerencia.MaxSize = New System.Drawing.Size(30, 40)
        Me.lciTxtDddGerencia.MinSize = New System.Drawing.Size(30, 40)
        Me.lciTxtDddGerencia.Name = "lciTxtDddGerencia"
        Me.lciTxtDddGerencia.Size = New System.Drawing.Size(30, 40)
        Me.lciTxtDddGerencia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtDddGerencia.Text = "Ddd"
        Me.lciTxtDddGerencia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtDddGerencia.TextSize = New System.Drawing.Size(129, 13)
        '
        'lciTxtTelefoneGerencia
        '
        Me.lciTxtTelefoneGerencia.Control = Me.txtTelefoneGerencia
        Me.lciTxtTelefoneGerencia.Location = New System.Drawing.Point(30, 69)
        Me.lciTxtTelefoneGerencia.Name = "lciTxtTelefoneGerencia"
        Me.lciTxtTelefoneGerencia.Size = New System.Drawing.Size(263, 40)
        Me.lciTxtTelefoneGerencia.Text = "Telefone"
        Me.lciTxtTelefoneGerencia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtTelefoneGerencia.TextSize = New System.Drawing.Size(129, 13)
        '
        'lciAutoPagamento
        '
        Me.lciAutoPagamento.Control = Me.chkAutoPagamento
        Me.lciAutoPagamento.Location = New System.Drawing.Point(0, 172)
        Me.lciAutoPagamento.MaxSize = New System.Drawing.Size(0, 24)
        Me.lciAutoPagamento.MinSize = New System.Drawing.Size(79, 23)
        Me.lciAutoPagamento.Name = "lciAutoPagamento"
        Me.lciAutoPagamento.Size = New System.Drawing.Size(293, 23)
        Me.lciAutoPagamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciAutoPagamento.TextSize = New System.Drawing.Size(0, 0)
        Me.lciAutoPagamento.TextVisible = False
        '
        'lciValorMinimo
        '
        Me.lciValorMinimo.Control = Me.txtValorMinimoBalcao
        Me.lciValorMinimo.Location = New System.Drawing.Point(0, 195)
        Me.lciValorMinimo.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciValorMinimo.MinSize = New System.Drawing.Size(186, 40)
        Me.lciValorMinimo.Name = "lciValorMinimo"
        Me.lciValorMinimo.Size = New System.Drawing.Size(293, 40)
        Me.lciValorMinimo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciValorMinimo.Text = "Valor minimo Balcão"
        Me.lciValorMinimo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciValorMinimo.TextSize = New System.Drawing.Size(129, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.chkAutoAtendimentoNotificaComandaBaixaMesa
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 235)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(293, 23)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 347)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(727, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(376, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 347)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.SimpleButton1
        Me.LayoutControlItem29.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem29.Size = New System.Drawing.Size(44, 53)
        Me.LayoutControlItem29.Text = "LayoutControlItem8"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        '
        'frm_controle_interno
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_controle_interno"
        Me.ShowInTaskbar = False
        Me.Text = "frm_controle_interno"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.chkAutoAtendimentoNotificaComandaBaixaMesa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorMinimoBalcao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutoPagamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFtp3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFtp2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFtp1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLayoutGuardiaoWeb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEstoquePadrao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLinkCardapioExterno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCardapioExterno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefoneGerencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDddGerencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGerenciaWhatsapp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLiberarMesaMedianteValidacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutoAtendimentoMesa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExportarVersaoAnterior.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHabilitarControleCheckOut.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExportacaoProdutoDelivery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkChecagemStatusSistema.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkChecagemCompras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEnvioFechamentoCaixa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRealizarbaixaFechamentos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTrabalharCheckOutBaixaEstoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBaixarVendaPortal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNaoPermitirCadastros.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAtualizarVendasGwLive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgFtp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lctFtp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFtp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFtp3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciExportaCadastroVersaoAntiga, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEstoquePadrao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgGwProvedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lgcAutoAtendimentoMesa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkCardapioExterno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtLinkCardapioExterno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkWhatsappGerencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtDddGerencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtTelefoneGerencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAutoPagamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciValorMinimo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
