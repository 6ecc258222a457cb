Partial Class frm_clientes_cadastro_novo
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()

        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem24 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem23 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem11 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem24 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem12 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        '
        'txtRamalContatosAdicionais
        '
        Me.txtRamalContatosAdicionais.Name = "txtRamalContatosAdicionais"
        '
        'txtRamalContatosAdicionais.Properties
        '
        Me.txtRamalContatosAdicionais.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRamalContatosAdicionais.Properties.Appearance.Options.UseFont = True
        Me.txtRamalContatosAdicionais.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRamalContatosAdicionais.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRamalContatosAdicionais.Properties.AutoHeight = False
        Me.txtRamalContatosAdicionais.Properties.MaxLength = 5
        Me.txtRamalContatosAdicionais.Size = New System.Drawing.Size(43, 23)
        Me.txtRamalContatosAdicionais.TabIndex = 46
        '
        'txtTelefoneContatosAdicionais
        '
        Me.txtTelefoneContatosAdicionais.EnterMoveNextControl = True
        Me.txtTelefoneContatosAdicionais.Location = New System.Drawing.Point(376, 23)
        Me.txtTelefoneContatosAdicionais.MenuManager = Me.RibbonControl1
        Me.txtTelefoneContatosAdicionais.Name = "txtTelefoneContatosAdicionais"
        '
        'txtTelefoneContatosAdicionais.Properties
        '
        Me.txtTelefoneContatosAdicionais.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefoneContatosAdicionais.Properties.Appearance.Options.UseFont = True
        Me.txtTelefoneContatosAdicionais.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTelefoneContatosAdicionais.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTelefoneContatosAdicionais.Properties.AutoHeight = False
        Me.txtTelefoneContatosAdicionais.Properties.MaxLength = 9
        Me.txtTelefoneContatosAdicionais.Size = New System.Drawing.Size(102, 23)
        Me.txtTelefoneContatosAdicionais.TabIndex = 45
        '
        'txtDddContatosAdicionais
        '
        Me.txtDddContatosAdicionais.EnterMoveNextControl = True
        Me.txtDddContatosAdicionais.Location = New System.Drawing.Point(339, 23)
        Me.txtDddContatosAdicionais.MenuManager = Me.RibbonControl1
        Me.txtDddContatosAdicionais.Name = "txtDddContatosAdicionais"
        '
        'txtDddContatosAdicionais.Properties
        '
        Me.txtDddContatosAdicionais.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDddContatosAdicionais.Properties.Appearance.Options.UseFont = True
        Me.txtDddContatosAdicionais.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDddContatosAdicionais.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDddContatosAdicionais.Properties.AutoHeight = False
        Me.txtDddContatosAdicionais.Properties.MaxLength = 2
        Me.txtDddContatosAdicionais.Size = New System.Drawing.Size(33, 23)
        Me.txtDddContatosAdicionais.TabIndex = 44
        '
        'txtNomeContatosAdicionais
        '
        Me.txtNomeContatosAdicionais.EnterMoveNextControl = True
        Me.txtNomeContatosAdicionais.Location = New System.Drawing.Point(115, 23)
        Me.txtNomeContatosAdicionais.MenuManager = Me.RibbonControl1
        Me.txtNomeContatosAdicionais.Name = "txtNomeContatosAdicionais"
        '
        'txtNomeContatosAdicionais.Properties
        '
        Me.txtNomeContatosAdicionais.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeContatosAdicionais.Properties.Appearance.Options.UseFont = True
        Me.txtNomeContatosAdicionais.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNomeContatosAdicionais.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNomeContatosAdicionais.Properties.AutoHeight = False
        Me.txtNomeContatosAdicionais.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomeContatosAdicionais.Size = New System.Drawing.Size(220, 23)
        Me.txtNomeContatosAdicionais.TabIndex = 43
        '
        'lcgrpBaseGrpCtrlContatosAdicionais
        '
        Me.lcgrpBaseGrpCtrlContatosAdicionais.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgrpBaseGrpCtrlContatosAdicionais.GroupBordersVisible = False
        Me.lcgrpBaseGrpCtrlContatosAdicionais.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTxtNomeContatosAdicionais, Me.lciTxtDddContatosAdicionais, Me.lciTxtTelefoneContatosAdicionais, Me.lciTxtRamalContatosAdicionais, Me.lciTxtEmailContatosAdicionais, Me.lciTxtRedeSocialContatosAdicionais, Me.lciCmbTipoContatosAdicionais, Me.lciBtnLimparCamposContatosAdicionais})
        Me.lcgrpBaseGrpCtrlContatosAdicionais.Name = "lcgrpBaseGrpCtrlContatosAdicionais"
        Me.lcgrpBaseGrpCtrlContatosAdicionais.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.lcgrpBaseGrpCtrlContatosAdicionais.Size = New System.Drawing.Size(968, 59)
        Me.lcgrpBaseGrpCtrlContatosAdicionais.TextVisible = False
        '
        'lciTxtNomeContatosAdicionais
        '
        Me.lciTxtNomeContatosAdicionais.Control = Me.txtNomeContatosAdicionais
        Me.lciTxtNomeContatosAdicionais.Location = New System.Drawing.Point(108, 0)
        Me.lciTxtNomeContatosAdicionais.MaxSize = New System.Drawing.Size(224, 43)
        Me.lciTxtNomeContatosAdicionais.MinSize = New System.Drawing.Size(224, 43)
        Me.lciTxtNomeContatosAdicionais.Name = "lciTxtNomeContatosAdicionais"
        Me.lciTxtNomeContatosAdicionais.Size = New System.Drawing.Size(224, 49)
        Me.lciTxtNomeContatosAdicionais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtNomeContatosAdicionais.Text = "Nome"
        Me.lciTxtNomeContatosAdicionais.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtNomeContatosAdicionais.TextSize = New System.Drawing.Size(55, 13)
        '
        'lciTxtDddContatosAdicionais
        '
        Me.lciTxtDddContatosAdicionais.Control = Me.txtDddContatosAdicionais
        Me.lciTxtDddContatosAdicionais.Location = New System.Drawing.Point(332, 0)
        Me.lciTxtDddContatosAdicionais.MaxSize = New System.Drawing.Size(37, 43)
        Me.lciTxtDddContatosAdicionais.MinSize = New System.Drawing.Size(37, 43)
        Me.lciTxtDddContatosAdicionais.Name = "lciTxtDddContatosAdicionais"
        Me.lciTxtDddContatosAdicionais.Size = New System.Drawing.Size(37, 49)
        Me.lciTxtDddContatosAdicionais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtDddContatosAdicionais.Text = "DDD"
        Me.lciTxtDddContatosAdicionais.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtDddContatosAdicionais.TextSize = New System.Drawing.Size(55, 13)
        '
        'lciTxtTelefoneContatosAdicionais
        '
        Me.lciTxtTelefoneContatosAdicionais.Control = Me.txtTelefoneContatosAdicionais
        Me.lciTxtTelefoneContatosAdicionais.Location = New System.Drawing.Point(369, 0)
        Me.lciTxtTelefoneContatosAdicionais.MaxSize = New System.Drawing.Size(106, 43)
        Me.lciTxtTelefoneContatosAdicionais.MinSize = New System.Drawing.Size(106, 43)
        Me.lciTxtTelefoneContatosAdicionais.Name = "lciTxtTelefoneContatosAdicionais"
        Me.lciTxtTelefoneContatosAdicionais.Size = New System.Drawing.Size(106, 49)
        Me.lciTxtTelefoneContatosAdicionais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtTelefoneContatosAdicionais.Text = "Telefone"
        Me.lciTxtTelefoneContatosAdicionais.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtTelefoneContatosAdicionais.TextSize = New System.Drawing.Size(55, 13)
        '
        'lciTxtRamalContatosAdicionais
        '
        Me.lciTxtRamalContatosAdicionais.Control = Me.txtRamalContatosAdicionais
        Me.lciTxtRamalContatosAdicionais.Location = New System.Drawing.Point(475, 0)
        Me.lciTxtRamalContatosAdicionais.MaxSize = New System.Drawing.Size(47, 43)
        Me.lciTxtRamalContatosAdicionais.MinSize = New System.Drawing.Size(47, 43)
        Me.lciTxtRamalContatosAdicionais.Name = "lciTxtRamalContatosAdicionais"
        Me.lciTxtRamalContatosAdicionais.Size = New System.Drawing.Size(47, 49)
        Me.lciTxtRamalContatosAdicionais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtRamalContatosAdicionais.Text = "Ramal"
        Me.lciTxtRamalContatosAdicionais.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtRamalContatosAdicionais.TextSize = New System.Drawing.Size(55, 13)
        '
        'lciTxtEmailContatosAdicionais
        '
        Me.lciTxtEmailContatosAdicionais.Control = Me.txtEmailContatosAdicionais
        Me.lciTxtEmailContatosAdicionais.Location = New System.Drawing.Point(522, 0)
        Me.lciTxtEmailContatosAdicionais.MaxSize = New System.Drawing.Size(204, 43)
        Me.lciTxtEmailContatosAdicionais.MinSize = New System.Drawing.Size(204, 43)
        Me.lciTxtEmailContatosAdicionais.Name = "lciTxtEmailContatosAdicionais"
        Me.lciTxtEmailContatosAdicionais.Size = New System.Drawing.Size(204, 49)
        Me.lciTxtEmailContatosAdicionais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtEmailContatosAdicionais.Text = "Email"
        Me.lciTxtEmailContatosAdicionais.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtEmailContatosAdicionais.TextSize = New System.Drawing.Size(55, 13)
        '
        'lciTxtRedeSocialContatosAdicionais
        '
        Me.lciTxtRedeSocialContatosAdicionais.Control = Me.txtRedeSocialContatosAdicionais
        Me.lciTxtRedeSocialContatosAdicionais.Location = New System.Drawing.Point(726, 0)
        Me.lciTxtRedeSocialContatosAdicionais.MaxSize = New System.Drawing.Size(0, 43)
        Me.lciTxtRedeSocialContatosAdicionais.MinSize = New System.Drawing.Size(14, 43)
        Me.lciTxtRedeSocialContatosAdicionais.Name = "lciTxtRedeSocialContatosAdicionais"
        Me.lciTxtRedeSocialContatosAdicionais.Size = New System.Drawing.Size(188, 49)
        Me.lciTxtRedeSocialContatosAdicionais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtRedeSocialContatosAdicionais.Text = "Rede Social"
        Me.lciTxtRedeSocialContatosAdicionais.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtRedeSocialContatosAdicionais.TextSize = New System.Drawing.Size(55, 13)
        '
        'lciCmbTipoContatosAdicionais
        '
        Me.lciCmbTipoContatosAdicionais.Control = Me.cmbTipoContatosAdicionais
        Me.lciCmbTipoContatosAdicionais.Location = New System.Drawing.Point(0, 0)
        Me.lciCmbTipoContatosAdicionais.MaxSize = New System.Drawing.Size(108, 43)
        Me.lciCmbTipoContatosAdicionais.MinSize = New System.Drawing.Size(108, 43)
        Me.lciCmbTipoContatosAdicionais.Name = "lciCmbTipoContatosAdicionais"
        Me.lciCmbTipoContatosAdicionais.Size = New System.Drawing.Size(108, 49)
        Me.lciCmbTipoContatosAdicionais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbTipoContatosAdicionais.Text = "Tipo"
        Me.lciCmbTipoContatosAdicionais.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbTipoContatosAdicionais.TextSize = New System.Drawing.Size(55, 13)
        '
        'lciBtnLimparCamposContatosAdicionais
        '
        Me.lciBtnLimparCamposContatosAdicionais.Control = Me.btnLimparCamposContatosAdicionais
        Me.lciBtnLimparCamposContatosAdicionais.Location = New System.Drawing.Point(914, 0)
        Me.lciBtnLimparCamposContatosAdicionais.MaxSize = New System.Drawing.Size(44, 44)
        Me.lciBtnLimparCamposContatosAdicionais.MinSize = New System.Drawing.Size(44, 44)
        Me.lciBtnLimparCamposContatosAdicionais.Name = "lciBtnLimparCamposContatosAdicionais"
        Me.lciBtnLimparCamposContatosAdicionais.Size = New System.Drawing.Size(44, 49)
        Me.lciBtnLimparCamposContatosAdicionais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnLimparCamposContatosAdicionais.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnLimparCamposContatosAdicionais.TextVisible = False
        '
        'lcBaseGrpTabContatosAdicionais
        '
        Me.lcBaseGrpTabContatosAdicionais.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcBaseGrpTabContatosAdicionais.GroupBordersVisible = False
        Me.lcBaseGrpTabContatosAdicionais.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.lciGrdContatosAdicionais})
        Me.lcBaseGrpTabContatosAdicionais.Name = "lcBaseGrpTabContatosAdicionais"
        Me.lcBaseGrpTabContatosAdicionais.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lcBaseGrpTabContatosAdicionais.Size = New System.Drawing.Size(980, 298)
        Me.lcBaseGrpTabContatosAdicionais.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.grpCtrlContatosAdicionais
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(0, 86)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(802, 86)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(976, 86)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'lciGrdContatosAdicionais
        '
        Me.lciGrdContatosAdicionais.Control = Me.grdControlContatosAdicionais
        Me.lciGrdContatosAdicionais.Location = New System.Drawing.Point(0, 86)
        Me.lciGrdContatosAdicionais.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGrdContatosAdicionais.Name = "lciGrdContatosAdicionais"
        Me.lciGrdContatosAdicionais.Size = New System.Drawing.Size(976, 208)
        Me.lciGrdContatosAdicionais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrdContatosAdicionais.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrdContatosAdicionais.TextVisible = False
        '
        'tabCadastroEnderecos
        '
        Me.tabCadastroEnderecos.Controls.Add(Me.lcBaseTabenderecosAdicionais)
        Me.tabCadastroEnderecos.Name = "tabCadastroEnderecos"
        Me.tabCadastroEnderecos.Size = New System.Drawing.Size(980, 298)
        Me.tabCadastroEnderecos.Text = "Endereços Adicionais"
        '
        'lcBaseTabenderecosAdicionais
        '
        Me.lcBaseTabenderecosAdicionais.Controls.Add(Me.grdControlEnderecosAdicionais)
        Me.lcBaseTabenderecosAdicionais.Controls.Add(Me.grpCtrlEnderecosAdicionais)
        Me.lcBaseTabenderecosAdicionais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseTabenderecosAdicionais.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseTabenderecosAdicionais.Name = "lcBaseTabenderecosAdicionais"
        Me.lcBaseTabenderecosAdicionais.Root = Me.lcGrpBaseTabEnderecosAdicionais
        Me.lcBaseTabenderecosAdicionais.Size = New System.Drawing.Size(980, 298)
        Me.lcBaseTabenderecosAdicionais.TabIndex = 0
        Me.lcBaseTabenderecosAdicionais.Text = "LayoutControl1"
        '
        'grdControlEnderecosAdicionais
        '
        Me.grdControlEnderecosAdicionais.Location = New System.Drawing.Point(12, 135)
        Me.grdControlEnderecosAdicionais.MainView = Me.grdViewEnderecosAdicionais
        Me.grdControlEnderecosAdicionais.MenuManager = Me.RibbonControl1
        Me.grdControlEnderecosAdicionais.Name = "grdControlEnderecosAdicionais"
        Me.grdControlEnderecosAdicionais.Size = New System.Drawing.Size(956, 151)
        Me.grdControlEnderecosAdicionais.TabIndex = 29
        Me.grdControlEnderecosAdicionais.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewEnderecosAdicionais})
        '
        'grdViewEnderecosAdicionais
        '
        Me.grdViewEnderecosAdicionais.GridControl = Me.grdControlEnderecosAdicionais
        Me.grdViewEnderecosAdicionais.Name = "grdViewEnderecosAdicionais"
        '
        'grpCtrlEnderecosAdicionais
        '
        Me.grpCtrlEnderecosAdicionais.Appearance.BackColor = System.Drawing.Color.White
        Me.grpCtrlEnderecosAdicionais.Appearance.Options.UseBackColor = True
        Me.grpCtrlEnderecosAdicionais.Controls.Add(Me.LayoutControl1)
        Me.grpCtrlEnderecosAdicionais.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.grpCtrlEnderecosAdicionais.Location = New System.Drawing.Point(12, 12)
        Me.grpCtrlEnderecosAdicionais.Name = "grpCtrlEnderecosAdicionais"
        Me.grpCtrlEnderecosAdicionais.Size = New System.Drawing.Size(956, 119)
        Me.grpCtrlEnderecosAdicionais.TabIndex = 49
        Me.grpCtrlEnderecosAdicionais.Text = "Endereços"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.txtTaxaEnderecosAdicionais)
        Me.LayoutControl1.Controls.Add(Me.chkEnderecoAtivoAdicional)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoEnderecosAdicionais)
        Me.LayoutControl1.Controls.Add(Me.btnBuscarCepEnderecosAdicionais)
        Me.LayoutControl1.Controls.Add(Me.btnLimparCamposEnderecosAdicionais)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoMunicipioEnderecosAdicionais)
        Me.LayoutControl1.Controls.Add(Me.cmbEstadoEnderecosAdicionais)
        Me.LayoutControl1.Controls.Add(Me.txtCidadeEnderecosAdicionais)
        Me.LayoutControl1.Controls.Add(Me.txtBairroEnderecosAdicionais)
        Me.LayoutControl1.Controls.Add(Me.cmbRegiaoEnderecosAdicionais)
        Me.LayoutControl1.Controls.Add(Me.txtReferenciaEnderecosAdiconais)
        Me.LayoutControl1.Controls.Add(Me.txtComplementosEnderecosAdiconais)
        Me.LayoutControl1.Controls.Add(Me.txtNumeroEnderecosAdicionais)
        Me.LayoutControl1.Controls.Add(Me.txtEnderecosAdicionais)
        Me.LayoutControl1.Controls.Add(Me.txtCepEnderecosAdicionais)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(2, 21)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Root = Me.lcGrpBaseGrpCtrlEnderecosAdicionais
        Me.LayoutControl1.Size = New System.Drawing.Size(952, 96)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtTaxaEnderecosAdicionais
        '
        Me.txtTaxaEnderecosAdicionais.EnterMoveNextControl = True
        Me.txtTaxaEnderecosAdicionais.Location = New System.Drawing.Point(737, 66)
        Me.txtTaxaEnderecosAdicionais.MenuManager = Me.RibbonControl1
        Me.txtTaxaEnderecosAdicionais.Name = "txtTaxaEnderecosAdicionais"
        '
        'txtTaxaEnderecosAdicionais.Properties
        '
        Me.txtTaxaEnderecosAdicionais.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxaEnderecosAdicionais.Properties.Appearance.Options.UseFont = True
        Me.txtTaxaEnderecosAdicionais.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTaxaEnderecosAdicionais.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTaxaEnderecosAdicionais.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTaxaEnderecosAdicionais.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTaxaEnderecosAdicionais.Properties.AutoHeight = False
        Me.txtTaxaEnderecosAdicionais.Size = New System.Drawing.Size(60, 23)
        '
        'SuperToolTip11
        '
        ToolTipTitleItem24.Text = "Cadastro de Clientes"
        ToolTipItem23.LeftIndent = 6
        ToolTipItem23.Text = "Indicar o valor da taxa de entrega para este endereço. (Delivery)"
        ToolTipTitleItem25.LeftIndent = 6
        ToolTipTitleItem25.Text = "Cydarel"
        SuperToolTip11.Items.Add(ToolTipTitleItem24)
        SuperToolTip11.Items.Add(ToolTipItem23)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem11)
        SuperToolTip11.Items.Add(ToolTipTitleItem25)
        Me.txtTaxaEnderecosAdicionais.SuperTip = SuperToolTip11
        Me.txtTaxaEnderecosAdicionais.TabIndex = 60
        '
        'chkEnderecoAtivoAdicional
        '
        Me.chkEnderecoAtivoAdicional.Location = New System.Drawing.Point(801, 66)
        Me.chkEnderecoAtivoAdicional.MenuManager = Me.RibbonControl1
        Me.chkEnderecoAtivoAdicional.Name = "chkEnderecoAtivoAdicional"
        Me.chkEnderecoAtivoAdicional.Properties.Caption = "Ativo"
        Me.chkEnderecoAtivoAdicional.Size = New System.Drawing.Size(100, 19)
        Me.chkEnderecoAtivoAdicional.TabIndex = 61
        '
        'txtCodigoEnderecosAdicionais
        '
        Me.txtCodigoEnderecosAdicionais.Enabled = False
        Me.txtCodigoEnderecosAdicionais.Location = New System.Drawing.Point(7, 23)
        Me.txtCodigoEnderecosAdicionais.MenuManager = Me.RibbonControl1
        Me.txtCodigoEnderecosAdicionais.Name = "txtCodigoEnderecosAdicionais"
        '
        'txtCodigoEnderecosAdicionais.Properties
        '
        Me.txtCodigoEnderecosAdicionais.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoEnderecosAdicionais.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoEnderecosAdicionais.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCodigoEnderecosAdicionais.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtCodigoEnderecosAdicionais.Properties.AutoHeight = False
        Me.txtCodigoEnderecosAdicionais.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtCodigoEnderecosAdicionais.Size = New System.Drawing.Size(44, 23)
        Me.txtCodigoEnderecosAdicionais.TabIndex = 28
        '
        'btnBuscarCepEnderecosAdicionais
        '
        Me.btnBuscarCepEnderecosAdicionais.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnBuscarCepEnderecosAdicionais.ImageOptions.Image = My.Resources.Resources.cep_16
        Me.btnBuscarCepEnderecosAdicionais.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnBuscarCepEnderecosAdicionais.Location = New System.Drawing.Point(145, 7)
        Me.btnBuscarCepEnderecosAdicionais.Name = "btnBuscarCepEnderecosAdicionais"
        Me.btnBuscarCepEnderecosAdicionais.Size = New System.Drawing.Size(40, 39)
        Me.btnBuscarCepEnderecosAdicionais.TabIndex = 1006
        Me.btnBuscarCepEnderecosAdicionais.TabStop = False
        '
        'btnLimparCamposEnderecosAdicionais
        '
        Me.btnLimparCamposEnderecosAdicionais.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnLimparCamposEnderecosAdicionais.ImageOptions.Image = My.Resources.Resources.new_16
        Me.btnLimparCamposEnderecosAdicionais.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnLimparCamposEnderecosAdicionais.Location = New System.Drawing.Point(905, 50)
        Me.btnLimparCamposEnderecosAdicionais.Name = "btnLimparCamposEnderecosAdicionais"
        Me.btnLimparCamposEnderecosAdicionais.Size = New System.Drawing.Size(40, 39)
        ToolTipTitleItem26.Text = "Cadastro de Clientes"
        ToolTipItem24.LeftIndent = 6
        ToolTipItem24.Text = "Novo Endereço"
        ToolTipTitleItem27.LeftIndent = 6
        ToolTipTitleItem27.Text = "Cydarel"
        SuperToolTip12.Items.Add(ToolTipTitleItem26)
        SuperToolTip12.Items.Add(ToolTipItem24)
        SuperToolTip12.Items.Add(ToolTipSeparatorItem12)
        SuperToolTip12.Items.Add(ToolTipTitleItem27)
        Me.btnLimparCamposEnderecosAdicionais.SuperTip = SuperToolTip12
        Me.btnLimparCamposEnderecosAdicionais.TabIndex = 1007
        Me.btnLimparCamposEnderecosAdicionais.TabStop = False
        '
        'txtCodigoMunicipioEnderecosAdicionais
        '
        Me.txtCodigoMunicipioEnderecosAdicionais.EnterMoveNextControl = True
        Me.txtCodigoMunicipioEnderecosAdicionais.Location = New System.Drawing.Point(564, 66)
        Me.txtCodigoMunicipioEnderecosAdicionais.MenuManager = Me.RibbonControl1
        Me.txtCodigoMunicipioEnderecosAdicionais.Name = "txtCodigoMunicipioEnderecosAdicionais"
        '
        'txtCodigoMunicipioEnderecosAdicionais.Properties
        '
        Me.txtCodigoMunicipioEnderecosAdicionais.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoMunicipioEnderecosAdicionais.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoMunicipioEnderecosAdicionais.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoMunicipioEnderecosAdicionais.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoMunicipioEnderecosAdicionais.Properties.AutoHeight = False
        Me.txtCodigoMunicipioEnderecosAdicionais.Properties.MaxLength = 7
        Me.txtCodigoMunicipioEnderecosAdicionais.Size = New System.Drawing.Size(86, 23)
        Me.txtCodigoMunicipioEnderecosAdicionais.TabIndex = 58
        '
        'cmbEstadoEnderecosAdicionais
        '
        Me.cmbEstadoEnderecosAdicionais.EnterMoveNextControl = True
        Me.cmbEstadoEnderecosAdicionais.Location = New System.Drawing.Point(654, 66)
        Me.cmbEstadoEnderecosAdicionais.MenuManager = Me.RibbonControl1
        Me.cmbEstadoEnderecosAdicionais.Name = "cmbEstadoEnderecosAdicionais"
        '
        'cmbEstadoEnderecosAdicionais.Properties
        '
        Me.cmbEstadoEnderecosAdicionais.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbEstadoEnderecosAdicionais.Properties.Appearance.Options.UseFont = True
        Me.cmbEstadoEnderecosAdicionais.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbEstadoEnderecosAdicionais.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbEstadoEnderecosAdicionais.Properties.AutoComplete = False
        Me.cmbEstadoEnderecosAdicionais.Properties.AutoHeight = False
        Me.cmbEstadoEnderecosAdicionais.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbEstadoEnderecosAdicionais.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbEstadoEnderecosAdicionais.Size = New System.Drawing.Size(79, 23)
        Me.cmbEstadoEnderecosAdicionais.TabIndex = 59
        '
        'txtCidadeEnderecosAdicionais
        '
        Me.txtCidadeEnderecosAdicionais.EnterMoveNextControl = True
        Me.txtCidadeEnderecosAdicionais.Location = New System.Drawing.Point(195, 66)
        Me.txtCidadeEnderecosAdicionais.MenuManager = Me.RibbonControl1
        Me.txtCidadeEnderecosAdicionais.Name = "txtCidadeEnderecosAdicionais"
        '
        'txtCidadeEnderecosAdicionais.Properties
        '
        Me.txtCidadeEnderecosAdicionais.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCidadeEnderecosAdicionais.Properties.Appearance.Options.UseFont = True
        Me.txtCidadeEnderecosAdicionais.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCidadeEnderecosAdicionais.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCidadeEnderecosAdicionais.Properties.AutoHeight = False
        Me.txtCidadeEnderecosAdicionais.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCidadeEnderecosAdicionais.Size = New System.Drawing.Size(236, 23)
        Me.txtCidadeEnderecosAdicionais.TabIndex = 56
        '
        'txtBairroEnderecosAdicionais
        '
        Me.txtBairroEnderecosAdicionais.EnterMoveNextControl = True
        Me.txtBairroEnderecosAdicionais.Location = New System.Drawing.Point(7, 66)
        Me.txtBairroEnderecosAdicionais.MenuManager = Me.RibbonControl1
        Me.txtBairroEnderecosAdicionais.Name = "txtBairroEnderecosAdicionais"
        '
        'txtBairroEnderecosAdicionais.Properties
        '
        Me.txtBairroEnderecosAdicionais.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBairroEnderecosAdicionais.Properties.Appearance.Options.UseFont = True
        Me.txtBairroEnderecosAdicionais.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtBairroEnderecosAdicionais.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtBairroEnderecosAdicionais.Properties.AutoHeight = False
        Me.txtBairroEnderecosAdicionais.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBairroEnderecosAdicionais.Size = New System.Drawing.Size(184, 23)
        Me.txtBairroEnderecosAdicionais.TabIndex = 55
        '
        'cmbRegiaoEnderecosAdicionais
        '
        Me.cmbRegiaoEnderecosAdicionais.EnterMoveNextControl = True
        Me.cmbRegiaoEnderecosAdicionais.Location = New System.Drawing.Point(435, 66)
        Me.cmbRegiaoEnderecosAdicionais.MenuManager = Me.RibbonControl1
        Me.cmbRegiaoEnderecosAdicionais.Name = "cmbRegiaoEnderecosAdicionais"
        '
        'cmbRegiaoEnderecosAdicionais.Properties
        '
        Me.cmbRegiaoEnderecosAdicionais.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRegiaoEnderecosAdicionais.Properties.Appearance.Options.UseFont = True
        Me.cmbRegiaoEnderecosAdicionais.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbRegiaoEnderecosAdicionais.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbRegiaoEnderecosAdicionais.Properties.AutoHeight = False
        Me.cmbRegiaoEnderecosAdicionais.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbRegiaoEnderecosAdicionais.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbRegiaoEnderecosAdicionais.Size = New System.Drawing.Size(125, 23)
        Me.cmbRegiaoEnderecosAdicionais.TabIndex = 57
        '
        'txtReferenciaEnderecosAdiconais
        '
        Me.txtReferenciaEnderecosAdiconais.EnterMoveNextControl = True
        Me.txtReferenciaEnderecosAdiconais.Location = New System.Drawing.Point(564, 23)
        Me.txtReferenciaEnderecosAdiconais.MenuManager = Me.RibbonControl1
        Me.txtReferenciaEnderecosAdiconais.Name = "txtReferenciaEnderecosAdiconais"
        '
        'txtReferenciaEnderecosAdiconais.Properties
        '
        Me.txtReferenciaEnderecosAdiconais.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferenciaEnderecosAdiconais.Properties.Appearance.Options.UseFont = True
        Me.txtReferenciaEnderecosAdiconais.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtReferenciaEnderecosAdiconais.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtReferenciaEnderecosAdiconais.Properties.AutoHeight = False
        Me.txtReferenciaEnderecosAdiconais.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtReferenciaEnderecosAdiconais.Size = New System.Drawing.Size(158, 23)
        Me.txtReferenciaEnderecosAdiconais.TabIndex = 53
        '
        'txtComplementosEnderecosAdiconais
        '
        Me.txtComplementosEnderecosAdiconais.EnterMoveNextControl = True
        Me.txtComplementosEnderecosAdiconais.Location = New System.Drawing.Point(726, 23)
        Me.txtComplementosEnderecosAdiconais.MenuManager = Me.RibbonControl1
        Me.txtComplementosEnderecosAdiconais.Name = "txtComplementosEnderecosAdiconais"
        '
        'txtComplementosEnderecosAdiconais.Properties
        '
        Me.txtComplementosEnderecosAdiconais.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComplementosEnderecosAdiconais.Properties.Appearance.Options.UseFont = True
        Me.txtComplementosEnderecosAdiconais.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtComplementosEnderecosAdiconais.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtComplementosEnderecosAdiconais.Properties.AutoHeight = False
        Me.txtComplementosEnderecosAdiconais.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtComplementosEnderecosAdiconais.Size = New System.Drawing.Size(219, 23)
        Me.txtComplementosEnderecosAdiconais.TabIndex = 54
        '
        'txtNumeroEnderecosAdicionais
        '
        Me.txtNumeroEnderecosAdicionais.EnterMoveNextControl = True
        Me.txtNumeroEnderecosAdicionais.Location = New System.Drawing.Point(513, 23)
        Me.txtNumeroEnderecosAdicionais.MenuManager = Me.RibbonControl1
        Me.txtNumeroEnderecosAdicionais.Name = "txtNumeroEnderecosAdicionais"
        '
        'txtNumeroEnderecosAdicionais.Properties
        '
        Me.txtNumeroEnderecosAdicionais.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroEnderecosAdicionais.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroEnderecosAdicionais.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNumeroEnderecosAdicionais.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNumeroEnderecosAdicionais.Properties.AutoHeight = False
        Me.txtNumeroEnderecosAdicionais.Size = New System.Drawing.Size(47, 23)
        Me.txtNumeroEnderecosAdicionais.TabIndex = 52
        '
        'txtEnderecosAdicionais
        '
        Me.txtEnderecosAdicionais.EnterMoveNextControl = True
        Me.txtEnderecosAdicionais.Location = New System.Drawing.Point(189, 23)
        Me.txtEnderecosAdicionais.MenuManager = Me.RibbonControl1
        Me.txtEnderecosAdicionais.Name = "txtEnderecosAdicionais"
        '
        'txtEnderecosAdicionais.Properties
        '
        Me.txtEnderecosAdicionais.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnderecosAdicionais.Properties.Appearance.Options.UseFont = True
        Me.txtEnderecosAdicionais.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEnderecosAdicionais.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEnderecosAdicionais.Properties.AutoHeight = False
        Me.txtEnderecosAdicionais.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEnderecosAdicionais.Size = New System.Drawing.Size(320, 23)
        Me.txtEnderecosAdicionais.TabIndex = 51
        '
        'txtCepEnderecosAdicionais
        '
        Me.txtCepEnderecosAdicionais.Location = New System.Drawing.Point(55, 23)
        Me.txtCepEnderecosAdicionais.MenuManager = Me.RibbonControl1
        Me.txtCepEnderecosAdicionais.Name = "txtCepEnderecosAdicionais"
        '
        'txtCepEnderecosAdicionais.Properties
        '
        Me.txtCepEnderecosAdicionais.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCepEnderecosAdicionais.Properties.Appearance.Options.UseFont = True
        Me.txtCepEnderecosAdicionais.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCepEnderecosAdicionais.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCepEnderecosAdicionais.Properties.AutoHeight = False
        Me.txtCepEnderecosAdicionais.Properties.Mask.SaveLiteral = False
        Me.txtCepEnderecosAdicionais.Properties.MaxLength = 8
        Me.txtCepEnderecosAdicionais.Size = New System.Drawing.Size(86, 23)
        Me.txtCepEnderecosAdicionais.TabIndex = 50
        '
        'lcGrpBaseGrpCtrlEnderecosAdicionais
        '
        Me.lcGrpBaseGrpCtrlEnderecosAdicionais.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseGrpCtrlEnderecosAdicionais.GroupBordersVisible = False
        Me.lcGrpBaseGrpCtrlEnderecosAdicionais.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTxtCepEnderecosAdicionais, Me.lciTxtBairroEnderecosAdicionais, Me.lciBtnBuscarCepEnderecosAdicionais, Me.lciTxtnumeroEnderecosAdicionais, Me.lciTxtReferenciaEnderecosAdiconais, Me.lciTxtComplementoEnderecosAdicionais, Me.lciTxtCidadeEnderecosAdicionais, Me.lciCmbRegiaoEnderecosAdicionais, Me.lciTxtCodigoMunicipioEnderecosAdicionais, Me.lciCmbEstadoEnderecosAdicionais, Me.lciBtnLimparCamposEnderecosAdiconais, Me.lciTxtCodigoEnderecosAdicionais, Me.lciChkAtivoEnderecosAdicionais, Me.lciTxtTaxaEnderecosAdiconais, Me.lciTxtEnderecosAdicionais})
        Me.lcGrpBaseGrpCtrlEnderecosAdicionais.Name = "lcGrpBaseGrpCtrlEnderecosAdicionais"
        Me.lcGrpBaseGrpCtrlEnderecosAdicionais.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.lcGrpBaseGrpCtrlEnderecosAdicionais.Size = New System.Drawing.Size(952, 96)
        Me.lcGrpBaseGrpCtrlEnderecosAdicionais.TextVisible = False
        '
        'lciTxtCepEnderecosAdicionais
        '
        Me.lciTxtCepEnderecosAdicionais.Control = Me.txtCepEnderecosAdicionais
        Me.lciTxtCepEnderecosAdicionais.Location = New System.Drawing.Point(48, 0)
        Me.lciTxtCepEnderecosAdicionais.MaxSize = New System.Drawing.Size(90, 43)
        Me.lciTxtCepEnderecosAdicionais.MinSize = New System.Drawing.Size(90, 43)
        Me.lciTxtCepEnderecosAdicionais.Name = "lciTxtCepEnderecosAdicionais"
        Me.lciTxtCepEnderecosAdicionais.Size = New System.Drawing.Size(90, 43)
        Me.lciTxtCepEnderecosAdicionais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtCepEnderecosAdicionais.Text = "CEP"
        Me.lciTxtCepEnderecosAdicionais.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtCepEnderecosAdicionais.TextSize = New System.Drawing.Size(79, 13)
        '
        'lciTxtBairroEnderecosAdicionais
        '
        Me.lciTxtBairroEnderecosAdicionais.Control = Me.txtBairroEnderecosAdicionais
        Me.lciTxtBairroEnderecosAdicionais.Location = New System.Drawing.Point(0, 43)
        Me.lciTxtBairroEnderecosAdicionais.MaxSize = New System.Drawing.Size(0, 43)
        Me.lciTxtBairroEnderecosAdicionais.MinSize = New System.Drawing.Size(14, 43)
        Me.lciTxtBairroEnderecosAdicionais.Name = "lciTxtBairroEnderecosAdicionais"
        Me.lciTxtBairroEnderecosAdicionais.Size = New System.Drawing.Size(188, 43)
        Me.lciTxtBairroEnderecosAdicionais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtBairroEnderecosAdicionais.Text = "Bairro"
        Me.lciTxtBairroEnderecosAdicionais.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtBairroEnderecosAdicionais.TextSize = New System.Drawing.Size(79, 13)
        '
        'lciBtnBuscarCepEnderecosAdicionais
        '
        Me.lciBtnBuscarCepEnderecosAdicionais.Control = Me.btnBuscarCepEnderecosAdicionais
        Me.lciBtnBuscarCepEnderecosAdicionais.Location = New System.Drawing.Point(138, 0)
        Me.lciBtnBuscarCepEnderecosAdicionais.MaxSize = New System.Drawing.Size(44, 0)
        Me.lciBtnBuscarCepEnderecosAdicionais.MinSize = New System.Drawing.Size(44, 26)
        Me.lciBtnBuscarCepEnderecosAdicionais.Name = "lciBtnBuscarCepEnderecosAdicionais"
        Me.lciBtnBuscarCepEnderecosAdicionais.Size = New System.Drawing.Size(44, 43)
        Me.lciBtnBuscarCepEnderecosAdicionais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnBuscarCepEnderecosAdicionais.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnBuscarCepEnderecosAdicionais.TextVisible = False
        '
        'lciTxtnumeroEnderecosAdicionais
        '
        Me.lciTxtnumeroEnderecosAdicionais.Control = Me.txtNumeroEnderecosAdicionais
        Me.lciTxtnumeroEnderecosAdicionais.Location = New System.Drawing.Point(506, 0)
        Me.lciTxtnumeroEnderecosAdicionais.MaxSize = New System.Drawing.Size(51, 43)
        Me.lciTxtnumeroEnderecosAdicionais.MinSize = New System.Drawing.Size(51, 43)
        Me.lciTxtnumeroEnderecosAdicionais.Name = "lciTxtnumeroEnderecosAdicionais"
        Me.lciTxtnumeroEnderecosAdicionais.Size = New System.Drawing.Size(51, 43)
        Me.lciTxtnumeroEnderecosAdicionais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtnumeroEnderecosAdicionais.Text = "Número"
        Me.lciTxtnumeroEnderecosAdicionais.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtnumeroEnderecosAdicionais.TextSize = New System.Drawing.Size(79, 13)
        '
        'lciTxtReferenciaEnderecosAdiconais
        '
        Me.lciTxtReferenciaEnderecosAdiconais.Control = Me.txtReferenciaEnderecosAdiconais
        Me.lciTxtReferenciaEnderecosAdiconais.Location = New System.Drawing.Point(557, 0)
        Me.lciTxtReferenciaEnderecosAdiconais.MaxSize = New System.Drawing.Size(162, 43)
        Me.lciTxtReferenciaEnderecosAdiconais.MinSize = New System.Drawing.Size(162, 43)
        Me.lciTxtReferenciaEnderecosAdiconais.Name = "lciTxtReferenciaEnderecosAdiconais"
        Me.lciTxtReferenciaEnderecosAdiconais.Size = New System.Drawing.Size(162, 43)
        Me.lciTxtReferenciaEnderecosAdiconais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtReferenciaEnderecosAdiconais.Text = "Referência"
        Me.lciTxtReferenciaEnderecosAdiconais.TextLocation = DevExpress.Utils.Locations.Top
    End Sub

End Class
