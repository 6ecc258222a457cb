Partial Class frm_pagamento_parcial
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.lblTotalPago = New DevExpress.XtraEditors.LabelControl()
        Me.lblRestante = New DevExpress.XtraEditors.LabelControl()
        Me.gwTxtQtdPessoas = New GwTextComLinha()
        Me.gwTxtValor = New GwTextComLinha()
        Me.gwTxtNome = New GwTextComLinha()
        Me.gwTxtMesa = New GwTextComLinha()
        Me.grdControlProdutosPagos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosPagos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlClientesPagos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewClientesPagos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblTroco = New DevExpress.XtraEditors.LabelControl()
        Me.cboPagamento = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblTotalConsumo = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalVenda = New DevExpress.XtraEditors.LabelControl()
        Me.grdControlPagamentos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPagamentos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcgTabLancamento = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciProdutos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPagamentos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTroco = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTotalVenda = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTotalConsumo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtMesa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtNome = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtValor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtQtdPessoas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPagamentoLook = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnImprimirComprovante = New GwContoles.GwBotoesRodape()
        Me.btnExluir = New GwContoles.GwBotoesRodape()
        Me.btnGravar = New GwContoles.GwBotoesRodape()
        Me.GwBotoesRodape1 = New GwContoles.GwBotoesRodape()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnNovo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnConfirma = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnExcluir = New DevExpress.XtraLayout.LayoutControlItem()
        Me.espacoEsquerdo = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseCabecalho = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New GwBotaoMenuFechar()
        Me.lblTitulo = New GwTituloSuperiorBranco()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciLblTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlProdutosPagos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosPagos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlClientesPagos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewClientesPagos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPagamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPagamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPagamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgTabLancamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPagamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTroco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTotalVenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTotalConsumo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtMesa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtNome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtValor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtQtdPessoas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPagamentoLook, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnConfirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnExcluir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEsquerdo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseCabecalho.SuspendLayout()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.lblTotalPago)
        Me.lcBase.Controls.Add(Me.lblRestante)
        Me.lcBase.Controls.Add(Me.gwTxtQtdPessoas)
        Me.lcBase.Controls.Add(Me.gwTxtValor)
        Me.lcBase.Controls.Add(Me.gwTxtNome)
        Me.lcBase.Controls.Add(Me.gwTxtMesa)
        Me.lcBase.Controls.Add(Me.grdControlProdutosPagos)
        Me.lcBase.Controls.Add(Me.grdControlClientesPagos)
        Me.lcBase.Controls.Add(Me.lblTroco)
        Me.lcBase.Controls.Add(Me.cboPagamento)
        Me.lcBase.Controls.Add(Me.lblTotalConsumo)
        Me.lcBase.Controls.Add(Me.lblTotalVenda)
        Me.lcBase.Controls.Add(Me.grdControlPagamentos)
        Me.lcBase.Controls.Add(Me.grdControlProdutos)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1063, 454, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1024, 608)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'lblTotalPago
        '
        Me.lblTotalPago.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPago.Appearance.Options.UseFont = True
        Me.lblTotalPago.Location = New System.Drawing.Point(413, 371)
        Me.lblTotalPago.Name = "lblTotalPago"
        Me.lblTotalPago.Size = New System.Drawing.Size(125, 20)
        Me.lblTotalPago.TabIndex = 22
        Me.lblTotalPago.Text = "0,00"
        '
        'lblRestante
        '
        Me.lblRestante.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRestante.Appearance.Options.UseFont = True
        Me.lblRestante.Location = New System.Drawing.Point(638, 371)
        Me.lblRestante.Name = "lblRestante"
        Me.lblRestante.Size = New System.Drawing.Size(134, 20)
        Me.lblRestante.TabIndex = 21
        Me.lblRestante.Text = "0,00"
        '
        'gwTxtQtdPessoas
        '
        Me.gwTxtQtdPessoas.BackColor = System.Drawing.Color.White
        Me.gwTxtQtdPessoas.Location = New System.Drawing.Point(500, 64)
        Me.gwTxtQtdPessoas.Margin = New System.Windows.Forms.Padding(0)
        Me.gwTxtQtdPessoas.MaximumSize = New System.Drawing.Size(0, 50)
        Me.gwTxtQtdPessoas.MinimumSize = New System.Drawing.Size(50, 50)
        Me.gwTxtQtdPessoas.Name = "gwTxtQtdPessoas"
        Me.gwTxtQtdPessoas.Size = New System.Drawing.Size(108, 50)
        Me.gwTxtQtdPessoas.TabIndex = 3
        '
        'gwTxtValor
        '
        Me.gwTxtValor.BackColor = System.Drawing.Color.White
        Me.gwTxtValor.Location = New System.Drawing.Point(850, 65)
        Me.gwTxtValor.Margin = New System.Windows.Forms.Padding(0)
        Me.gwTxtValor.MaximumSize = New System.Drawing.Size(0, 50)
        Me.gwTxtValor.MinimumSize = New System.Drawing.Size(50, 50)
        Me.gwTxtValor.Name = "gwTxtValor"
        Me.gwTxtValor.Size = New System.Drawing.Size(150, 50)
        Me.gwTxtValor.TabIndex = 4
        '
        'gwTxtNome
        '
        Me.gwTxtNome.BackColor = System.Drawing.Color.White
        Me.gwTxtNome.Location = New System.Drawing.Point(128, 65)
        Me.gwTxtNome.Margin = New System.Windows.Forms.Padding(0)
        Me.gwTxtNome.MaximumSize = New System.Drawing.Size(0, 50)
        Me.gwTxtNome.MinimumSize = New System.Drawing.Size(50, 50)
        Me.gwTxtNome.Name = "gwTxtNome"
        Me.gwTxtNome.Size = New System.Drawing.Size(368, 50)
        Me.gwTxtNome.TabIndex = 1
        '
        'gwTxtMesa
        '
        Me.gwTxtMesa.BackColor = System.Drawing.Color.White
        Me.gwTxtMesa.Location = New System.Drawing.Point(24, 65)
        Me.gwTxtMesa.Margin = New System.Windows.Forms.Padding(0)
        Me.gwTxtMesa.MaximumSize = New System.Drawing.Size(0, 50)
        Me.gwTxtMesa.MinimumSize = New System.Drawing.Size(50, 50)
        Me.gwTxtMesa.Name = "gwTxtMesa"
        Me.gwTxtMesa.Size = New System.Drawing.Size(100, 50)
        Me.gwTxtMesa.TabIndex = 0
        '
        'grdControlProdutosPagos
        '
        Me.grdControlProdutosPagos.Location = New System.Drawing.Point(327, 407)
        Me.grdControlProdutosPagos.MainView = Me.grdViewProdutosPagos
        Me.grdControlProdutosPagos.Name = "grdControlProdutosPagos"
        Me.grdControlProdutosPagos.Size = New System.Drawing.Size(685, 189)
        Me.grdControlProdutosPagos.TabIndex = 16
        Me.grdControlProdutosPagos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosPagos})
        '
        'grdViewProdutosPagos
        '
        Me.grdViewProdutosPagos.GridControl = Me.grdControlProdutosPagos
        Me.grdViewProdutosPagos.Name = "grdViewProdutosPagos"
        '
        'grdControlClientesPagos
        '
        Me.grdControlClientesPagos.Location = New System.Drawing.Point(12, 407)
        Me.grdControlClientesPagos.MainView = Me.grdViewClientesPagos
        Me.grdControlClientesPagos.Name = "grdControlClientesPagos"
        Me.grdControlClientesPagos.Size = New System.Drawing.Size(311, 189)
        Me.grdControlClientesPagos.TabIndex = 15
        Me.grdControlClientesPagos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewClientesPagos})
        '
        'grdViewClientesPagos
        '
        Me.grdViewClientesPagos.GridControl = Me.grdControlClientesPagos
        Me.grdViewClientesPagos.Name = "grdViewClientesPagos"
        '
        'lblTroco
        '
        Me.lblTroco.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTroco.Appearance.Options.UseFont = True
        Me.lblTroco.Appearance.Options.UseTextOptions = True
        Me.lblTroco.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTroco.Location = New System.Drawing.Point(780, 337)
        Me.lblTroco.Name = "lblTroco"
        Me.lblTroco.Size = New System.Drawing.Size(220, 30)
        Me.lblTroco.TabIndex = 14
        Me.lblTroco.Text = "0,00"
        '
        'cboPagamento
        '
        Me.cboPagamento.Location = New System.Drawing.Point(612, 65)
        Me.cboPagamento.MaximumSize = New System.Drawing.Size(0, 50)
        Me.cboPagamento.MinimumSize = New System.Drawing.Size(0, 50)
        Me.cboPagamento.Name = "cboPagamento"
        Me.cboPagamento.Properties.Appearance.BorderColor = System.Drawing.Color.Gainsboro
        Me.cboPagamento.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPagamento.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.cboPagamento.Properties.Appearance.Options.UseBorderColor = True
        Me.cboPagamento.Properties.Appearance.Options.UseFont = True
        Me.cboPagamento.Properties.Appearance.Options.UseForeColor = True
        Me.cboPagamento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.cboPagamento.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.cboPagamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboPagamento.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cboPagamento.Properties.AutoHeight = False
        Me.cboPagamento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        SerializableAppearanceObject1.BackColor = System.Drawing.Color.White
        SerializableAppearanceObject1.Options.UseBackColor = True
        SerializableAppearanceObject2.BackColor = System.Drawing.Color.White
        SerializableAppearanceObject2.Options.UseBackColor = True
        SerializableAppearanceObject3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        SerializableAppearanceObject3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        SerializableAppearanceObject3.Options.UseBackColor = True
        SerializableAppearanceObject3.Options.UseBorderColor = True
        Me.cboPagamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.cboPagamento.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.cboPagamento.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cboPagamento.Size = New System.Drawing.Size(234, 50)
        Me.cboPagamento.TabIndex = 2
        '
        'lblTotalConsumo
        '
        Me.lblTotalConsumo.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalConsumo.Appearance.Options.UseFont = True
        Me.lblTotalConsumo.Location = New System.Drawing.Point(872, 371)
        Me.lblTotalConsumo.Name = "lblTotalConsumo"
        Me.lblTotalConsumo.Size = New System.Drawing.Size(128, 20)
        Me.lblTotalConsumo.TabIndex = 13
        Me.lblTotalConsumo.Text = "0,00"
        '
        'lblTotalVenda
        '
        Me.lblTotalVenda.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalVenda.Appearance.Options.UseFont = True
        Me.lblTotalVenda.Location = New System.Drawing.Point(120, 371)
        Me.lblTotalVenda.Name = "lblTotalVenda"
        Me.lblTotalVenda.Size = New System.Drawing.Size(193, 20)
        Me.lblTotalVenda.TabIndex = 12
        Me.lblTotalVenda.Text = "0,00"
        '
        'grdControlPagamentos
        '
        Me.grdControlPagamentos.Location = New System.Drawing.Point(684, 119)
        Me.grdControlPagamentos.MainView = Me.grdViewPagamentos
        Me.grdControlPagamentos.Name = "grdControlPagamentos"
        Me.grdControlPagamentos.Size = New System.Drawing.Size(316, 214)
        Me.grdControlPagamentos.TabIndex = 5
        Me.grdControlPagamentos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPagamentos})
        '
        'grdViewPagamentos
        '
        Me.grdViewPagamentos.GridControl = Me.grdControlPagamentos
        Me.grdViewPagamentos.Name = "grdViewPagamentos"
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(24, 119)
        Me.grdControlProdutos.MainView = Me.grdViewProdutos
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(656, 248)
        Me.grdControlProdutos.TabIndex = 2
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutos})
        '
        'grdViewProdutos
        '
        Me.grdViewProdutos.GridControl = Me.grdControlProdutos
        Me.grdViewProdutos.Name = "grdViewProdutos"
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgTabLancamento, Me.LayoutControlItem2, Me.LayoutControlItem1})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(1024, 608)
        Me.lcgBase.TextVisible = False
        '
        'lcgTabLancamento
        '
        Me.lcgTabLancamento.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciProdutos, Me.lciPagamentos, Me.lciTroco, Me.lciTotalVenda, Me.lciTotalConsumo, Me.lciTxtMesa, Me.lciTxtNome, Me.lciTxtValor, Me.lciTxtQtdPessoas, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.lciPagamentoLook})
        Me.lcgTabLancamento.Location = New System.Drawing.Point(0, 0)
        Me.lcgTabLancamento.Name = "lcgTabLancamento"
        Me.lcgTabLancamento.Size = New System.Drawing.Size(1004, 395)
        Me.lcgTabLancamento.Text = "Lançamento"
        '
        'lciProdutos
        '
        Me.lciProdutos.Control = Me.grdControlProdutos
        Me.lciProdutos.Location = New System.Drawing.Point(0, 77)
        Me.lciProdutos.MinSize = New System.Drawing.Size(104, 24)
        Me.lciProdutos.Name = "lciProdutos"
        Me.lciProdutos.Size = New System.Drawing.Size(660, 252)
        Me.lciProdutos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciProdutos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciProdutos.TextVisible = False
        '
        'lciPagamentos
        '
        Me.lciPagamentos.Control = Me.grdControlPagamentos
        Me.lciPagamentos.Location = New System.Drawing.Point(660, 77)
        Me.lciPagamentos.MinSize = New System.Drawing.Size(104, 24)
        Me.lciPagamentos.Name = "lciPagamentos"
        Me.lciPagamentos.Size = New System.Drawing.Size(320, 218)
        Me.lciPagamentos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPagamentos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPagamentos.TextVisible = False
        '
        'lciTroco
        '
        Me.lciTroco.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTroco.AppearanceItemCaption.Options.UseFont = True
        Me.lciTroco.Control = Me.lblTroco
        Me.lciTroco.Location = New System.Drawing.Point(660, 295)
        Me.lciTroco.MaxSize = New System.Drawing.Size(0, 34)
        Me.lciTroco.MinSize = New System.Drawing.Size(70, 34)
        Me.lciTroco.Name = "lciTroco"
        Me.lciTroco.Size = New System.Drawing.Size(320, 34)
        Me.lciTroco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTroco.Text = "Troco"
        Me.lciTroco.TextSize = New System.Drawing.Size(93, 13)
        Me.lciTroco.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciTotalVenda
        '
        Me.lciTotalVenda.Control = Me.lblTotalVenda
        Me.lciTotalVenda.Location = New System.Drawing.Point(0, 329)
        Me.lciTotalVenda.MaxSize = New System.Drawing.Size(0, 24)
        Me.lciTotalVenda.MinSize = New System.Drawing.Size(70, 24)
        Me.lciTotalVenda.Name = "lciTotalVenda"
        Me.lciTotalVenda.Size = New System.Drawing.Size(293, 24)
        Me.lciTotalVenda.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTotalVenda.Text = "Total Venda"
        Me.lciTotalVenda.TextSize = New System.Drawing.Size(93, 13)
        '
        'lciTotalConsumo
        '
        Me.lciTotalConsumo.Control = Me.lblTotalConsumo
        Me.lciTotalConsumo.Location = New System.Drawing.Point(752, 329)
        Me.lciTotalConsumo.MinSize = New System.Drawing.Size(70, 17)
        Me.lciTotalConsumo.Name = "lciTotalConsumo"
        Me.lciTotalConsumo.Size = New System.Drawing.Size(228, 24)
        Me.lciTotalConsumo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTotalConsumo.Text = "Total Consumo"
        Me.lciTotalConsumo.TextSize = New System.Drawing.Size(93, 13)
        '
        'lciTxtMesa
        '
        Me.lciTxtMesa.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTxtMesa.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciTxtMesa.AppearanceItemCaption.Options.UseFont = True
        Me.lciTxtMesa.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTxtMesa.Control = Me.gwTxtMesa
        Me.lciTxtMesa.Location = New System.Drawing.Point(0, 0)
        Me.lciTxtMesa.MaxSize = New System.Drawing.Size(104, 0)
        Me.lciTxtMesa.MinSize = New System.Drawing.Size(104, 70)
        Me.lciTxtMesa.Name = "lciTxtMesa"
        Me.lciTxtMesa.Size = New System.Drawing.Size(104, 77)
        Me.lciTxtMesa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtMesa.Text = "Mesa"
        Me.lciTxtMesa.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciTxtMesa.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtMesa.TextSize = New System.Drawing.Size(87, 18)
        Me.lciTxtMesa.TextToControlDistance = 5
        '
        'lciTxtNome
        '
        Me.lciTxtNome.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTxtNome.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciTxtNome.AppearanceItemCaption.Options.UseFont = True
        Me.lciTxtNome.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTxtNome.Control = Me.gwTxtNome
        Me.lciTxtNome.Location = New System.Drawing.Point(104, 0)
        Me.lciTxtNome.Name = "lciTxtNome"
        Me.lciTxtNome.Size = New System.Drawing.Size(372, 77)
        Me.lciTxtNome.Text = "Nome"
        Me.lciTxtNome.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciTxtNome.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtNome.TextSize = New System.Drawing.Size(87, 18)
        Me.lciTxtNome.TextToControlDistance = 5
        '
        'lciTxtValor
        '
        Me.lciTxtValor.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTxtValor.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciTxtValor.AppearanceItemCaption.Options.UseFont = True
        Me.lciTxtValor.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTxtValor.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lciTxtValor.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lciTxtValor.Control = Me.gwTxtValor
        Me.lciTxtValor.Location = New System.Drawing.Point(826, 0)
        Me.lciTxtValor.MaxSize = New System.Drawing.Size(154, 0)
        Me.lciTxtValor.MinSize = New System.Drawing.Size(154, 70)
        Me.lciTxtValor.Name = "lciTxtValor"
        Me.lciTxtValor.Size = New System.Drawing.Size(154, 77)
        Me.lciTxtValor.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtValor.Text = "Valor"
        Me.lciTxtValor.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciTxtValor.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtValor.TextSize = New System.Drawing.Size(87, 18)
        Me.lciTxtValor.TextToControlDistance = 5
        '
        'lciTxtQtdPessoas
        '
        Me.lciTxtQtdPessoas.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTxtQtdPessoas.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciTxtQtdPessoas.AppearanceItemCaption.Options.UseFont = True
        Me.lciTxtQtdPessoas.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTxtQtdPessoas.Control = Me.gwTxtQtdPessoas
        Me.lciTxtQtdPessoas.Location = New System.Drawing.Point(476, 0)
        Me.lciTxtQtdPessoas.Name = "lciTxtQtdPessoas"
        Me.lciTxtQtdPessoas.Size = New System.Drawing.Size(112, 77)
        Me.lciTxtQtdPessoas.Text = "Qtd. Pessoas"
        Me.lciTxtQtdPessoas.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtQtdPessoas.TextSize = New System.Drawing.Size(93, 19)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.lblRestante
        Me.LayoutControlItem3.Location = New System.Drawing.Point(518, 329)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(166, 17)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(234, 24)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Total Restante"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.lblTotalPago
        Me.LayoutControlItem4.Location = New System.Drawing.Point(293, 329)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Total Pago"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(93, 13)
        '
        'lciPagamentoLook
        '
        Me.lciPagamentoLook.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciPagamentoLook.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciPagamentoLook.AppearanceItemCaption.Options.UseFont = True
        Me.lciPagamentoLook.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciPagamentoLook.Control = Me.cboPagamento
        Me.lciPagamentoLook.Location = New System.Drawing.Point(588, 0)
        Me.lciPagamentoLook.MaxSize = New System.Drawing.Size(0, 70)
        Me.lciPagamentoLook.MinSize = New System.Drawing.Size(153, 70)
        Me.lciPagamentoLook.Name = "lciPagamentoLook"
        Me.lciPagamentoLook.Size = New System.Drawing.Size(238, 77)
        Me.lciPagamentoLook.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPagamentoLook.Text = "Forma Pagamento"
        Me.lciPagamentoLook.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciPagamentoLook.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPagamentoLook.TextSize = New System.Drawing.Size(87, 18)
        Me.lciPagamentoLook.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.grdControlProdutosPagos
        Me.LayoutControlItem2.Location = New System.Drawing.Point(315, 395)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(689, 193)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        Me.LayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlClientesPagos
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 395)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(315, 193)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.Controls.Add(Me.btnImprimirComprovante)
        Me.lcBaseRodape.Controls.Add(Me.btnExluir)
        Me.lcBaseRodape.Controls.Add(Me.btnGravar)
        Me.lcBaseRodape.Controls.Add(Me.GwBotoesRodape1)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 688)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.LayoutControlGroup1
        Me.lcBaseRodape.Size = New System.Drawing.Size(1024, 80)
        Me.lcBaseRodape.TabIndex = 5
        Me.lcBaseRodape.Text = "LayoutControl1"
        '
        'btnImprimirComprovante
        '
        Me.btnImprimirComprovante.AllowFocus = False
        Me.btnImprimirComprovante.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnImprimirComprovante.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnImprimirComprovante.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnImprimirComprovante.Appearance.Options.UseBackColor = True
        Me.btnImprimirComprovante.Appearance.Options.UseFont = True
        Me.btnImprimirComprovante.Appearance.Options.UseForeColor = True
        Me.btnImprimirComprovante.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.btnImprimirComprovante.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImprimirComprovante.ImageOptions.Image = My.Resources.Resources.impressao40Col40x40
        Me.btnImprimirComprovante.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnImprimirComprovante.ImageOptions.ImageToTextIndent = 7
        Me.btnImprimirComprovante.Location = New System.Drawing.Point(650, 0)
        Me.btnImprimirComprovante.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnImprimirComprovante.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnImprimirComprovante.Name = "btnImprimirComprovante"
        Me.btnImprimirComprovante.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnImprimirComprovante.Size = New System.Drawing.Size(70, 80)
        Me.btnImprimirComprovante.TabIndex = 7
        Me.btnImprimirComprovante.Text = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        '
        'btnExluir
        '
        Me.btnExluir.AllowFocus = False
        Me.btnExluir.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnExluir.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnExluir.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnExluir.Appearance.Options.UseBackColor = True
        Me.btnExluir.Appearance.Options.UseFont = True
        Me.btnExluir.Appearance.Options.UseForeColor = True
        Me.btnExluir.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.btnExluir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExluir.ImageOptions.Image = My.Resources.Resources.DeletarPadrao32x32
        Me.btnExluir.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnExluir.ImageOptions.ImageToTextIndent = 7
        Me.btnExluir.Location = New System.Drawing.Point(573, 0)
        Me.btnExluir.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnExluir.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnExluir.Name = "btnExluir"
        Me.btnExluir.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnExluir.Size = New System.Drawing.Size(70, 80)
        Me.btnExluir.TabIndex = 6
        Me.btnExluir.Text = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F8)"
        '
        'btnGravar
        '
        Me.btnGravar.AllowFocus = False
        Me.btnGravar.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnGravar.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnGravar.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnGravar.Appearance.Options.UseBackColor = True
        Me.btnGravar.Appearance.Options.UseFont = True
        Me.btnGravar.Appearance.Options.UseForeColor = True
        Me.btnGravar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.btnGravar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGravar.ImageOptions.Image = My.Resources.Resources.finalizaPadrao32x32
        Me.btnGravar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnGravar.ImageOptions.ImageToTextIndent = 7
        Me.btnGravar.Location = New System.Drawing.Point(483, 0)
        Me.btnGravar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnGravar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnGravar.Size = New System.Drawing.Size(70, 80)
        Me.btnGravar.TabIndex = 5
        Me.btnGravar.Text = "Confirma" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        '
        'GwBotoesRodape1
        '
        Me.GwBotoesRodape1.AllowFocus = False
        Me.GwBotoesRodape1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.GwBotoesRodape1.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.GwBotoesRodape1.Appearance.ForeColor = System.Drawing.Color.White
        Me.GwBotoesRodape1.Appearance.Options.UseBackColor = True
        Me.GwBotoesRodape1.Appearance.Options.UseFont = True
        Me.GwBotoesRodape1.Appearance.Options.UseForeColor = True
        Me.GwBotoesRodape1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.GwBotoesRodape1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GwBotoesRodape1.ImageOptions.Image = My.Resources.Resources.novoPadrao32x32
        Me.GwBotoesRodape1.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.GwBotoesRodape1.ImageOptions.ImageToTextIndent = 7
        Me.GwBotoesRodape1.Location = New System.Drawing.Point(413, 0)
        Me.GwBotoesRodape1.MaximumSize = New System.Drawing.Size(70, 80)
        Me.GwBotoesRodape1.MinimumSize = New System.Drawing.Size(70, 80)
        Me.GwBotoesRodape1.Name = "GwBotoesRodape1"
        Me.GwBotoesRodape1.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.GwBotoesRodape1.Size = New System.Drawing.Size(70, 80)
        Me.GwBotoesRodape1.TabIndex = 4
        Me.GwBotoesRodape1.Text = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.LayoutControlGroup1.AppearanceGroup.Options.UseBackColor = True
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnNovo, Me.lciBtnConfirma, Me.lciBtnExcluir, Me.espacoEsquerdo, Me.EmptySpaceItem3, Me.LayoutControlItem5})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1024, 80)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciBtnNovo
        '
        Me.lciBtnNovo.Control = Me.GwBotoesRodape1
        Me.lciBtnNovo.Location = New System.Drawing.Point(413, 0)
        Me.lciBtnNovo.Name = "lciBtnNovo"
        Me.lciBtnNovo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnNovo.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnNovo.Tag = "btn"
        Me.lciBtnNovo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnNovo.TextVisible = False
        '
        'lciBtnConfirma
        '
        Me.lciBtnConfirma.Control = Me.btnGravar
        Me.lciBtnConfirma.Location = New System.Drawing.Point(483, 0)
        Me.lciBtnConfirma.Name = "lciBtnConfirma"
        Me.lciBtnConfirma.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnConfirma.Size = New System.Drawing.Size(90, 80)
        Me.lciBtnConfirma.Tag = "btn"
        Me.lciBtnConfirma.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnConfirma.TextVisible = False
        '
        'lciBtnExcluir
        '
        Me.lciBtnExcluir.Control = Me.btnExluir
        Me.lciBtnExcluir.Location = New System.Drawing.Point(573, 0)
        Me.lciBtnExcluir.Name = "lciBtnExcluir"
        Me.lciBtnExcluir.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnExcluir.Size = New System.Drawing.Size(77, 80)
        Me.lciBtnExcluir.Tag = "btn"
        Me.lciBtnExcluir.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnExcluir.TextVisible = False
        '
        'espacoEsquerdo
        '
        Me.espacoEsquerdo.AllowHotTrack = False
        Me.espacoEsquerdo.Location = New System.Drawing.Point(0, 0)
        Me.espacoEsquerdo.MinSize = New System.Drawing.Size(1, 24)
        Me.espacoEsquerdo.Name = "espacoEsquerdo"
        Me.espacoEsquerdo.Size = New System.Drawing.Size(413, 80)
        Me.espacoEsquerdo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.espacoEsquerdo.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(720, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(1, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(304, 80)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnImprimirComprovante
        Me.LayoutControlItem5.Location = New System.Drawing.Point(650, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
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
        Me.lcBaseCabecalho.Root = Me.LayoutControlGroup2
        Me.lcBaseCabecalho.Size = New System.Drawing.Size(1024, 80)
        Me.lcBaseCabecalho.TabIndex = 6
        Me.lcBaseCabecalho.Text = "LayoutControl1"
        '
        'btnFechar
        '
        Me.btnFechar.Location = New System.Drawing.Point(954, 0)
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
        Me.lblTitulo.Size = New System.Drawing.Size(954, 80)
        Me.lblTitulo.TabIndex = 4
        Me.lblTitulo.Tag = "  Título"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciLblTitulo, Me.lciBtnFechar})
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1024, 80)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'lciLblTitulo
        '
        Me.lciLblTitulo.Control = Me.lblTitulo
        Me.lciLblTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciLblTitulo.Name = "lciLblTitulo"
        Me.lciLblTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciLblTitulo.Size = New System.Drawing.Size(954, 80)
        Me.lciLblTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblTitulo.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.Location = New System.Drawing.Point(954, 0)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'frm_pagamento_parcial
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseCabecalho)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_pagamento_parcial"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pagamento Parcial"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlProdutosPagos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosPagos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlClientesPagos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewClientesPagos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPagamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPagamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPagamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgTabLancamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPagamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTroco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTotalVenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTotalConsumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtMesa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtNome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtValor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtQtdPessoas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPagamentoLook, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnConfirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnExcluir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEsquerdo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseCabecalho.ResumeLayout(False)
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
