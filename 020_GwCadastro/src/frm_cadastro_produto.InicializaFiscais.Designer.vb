Partial Class frm_cadastro_produto
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem11 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem12 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.lcGrpBaseGrpTabDadosFiscaisIpi.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTxtClasseEnquadramentoIpi, Me.EmptySpaceItem5, Me.lciTxtCodigoSeloDeControle, Me.lciIndicadorEscalaRelevante, Me.lciTxtCodigoBeneficioFiscal, Me.lciTxtCnpjProdutorIpi, Me.lciTxtQuantidadeSeloControle, Me.lciTxtCnpjFabricante, Me.lciTxtCodigoEnquadramentoLegal, Me.lciCmbCategoriaIpi})
        Me.lcGrpBaseGrpTabDadosFiscaisIpi.Name = "lcGrpBaseGrpTabDadosFiscaisIpi"
        Me.lcGrpBaseGrpTabDadosFiscaisIpi.Size = New System.Drawing.Size(532, 269)
        Me.lcGrpBaseGrpTabDadosFiscaisIpi.TextVisible = False
        '
        'lciTxtClasseEnquadramentoIpi
        '
        Me.lciTxtClasseEnquadramentoIpi.Control = Me.txtClasseEnquadramentoIpi
        Me.lciTxtClasseEnquadramentoIpi.Location = New System.Drawing.Point(0, 40)
        Me.lciTxtClasseEnquadramentoIpi.Name = "lciTxtClasseEnquadramentoIpi"
        Me.lciTxtClasseEnquadramentoIpi.Size = New System.Drawing.Size(252, 40)
        Me.lciTxtClasseEnquadramentoIpi.Text = "Classe de Enquadramento"
        Me.lciTxtClasseEnquadramentoIpi.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciTxtClasseEnquadramentoIpi.TextSize = New System.Drawing.Size(163, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 200)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(512, 49)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciTxtCodigoSeloDeControle
        '
        Me.lciTxtCodigoSeloDeControle.Control = Me.txtCodigoSeloDeControleIpi
        Me.lciTxtCodigoSeloDeControle.Location = New System.Drawing.Point(0, 80)
        Me.lciTxtCodigoSeloDeControle.Name = "lciTxtCodigoSeloDeControle"
        Me.lciTxtCodigoSeloDeControle.Size = New System.Drawing.Size(252, 40)
        Me.lciTxtCodigoSeloDeControle.Text = "Código de Selo de Controle"
        Me.lciTxtCodigoSeloDeControle.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciTxtCodigoSeloDeControle.TextSize = New System.Drawing.Size(163, 13)
        '
        'lciIndicadorEscalaRelevante
        '
        Me.lciIndicadorEscalaRelevante.Control = Me.cmbIndicadorEscalaRelevanteIpi
        Me.lciIndicadorEscalaRelevante.Location = New System.Drawing.Point(0, 120)
        Me.lciIndicadorEscalaRelevante.Name = "lciIndicadorEscalaRelevante"
        Me.lciIndicadorEscalaRelevante.Size = New System.Drawing.Size(252, 40)
        Me.lciIndicadorEscalaRelevante.Text = "Indicador de escala relevante"
        Me.lciIndicadorEscalaRelevante.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciIndicadorEscalaRelevante.TextSize = New System.Drawing.Size(163, 13)
        '
        'lciTxtCodigoBeneficioFiscal
        '
        Me.lciTxtCodigoBeneficioFiscal.Control = Me.txtCodigoBeneficioFiscal
        Me.lciTxtCodigoBeneficioFiscal.Location = New System.Drawing.Point(0, 160)
        Me.lciTxtCodigoBeneficioFiscal.Name = "lciTxtCodigoBeneficioFiscal"
        Me.lciTxtCodigoBeneficioFiscal.Size = New System.Drawing.Size(512, 40)
        Me.lciTxtCodigoBeneficioFiscal.Text = "Código de benefício fiscal"
        Me.lciTxtCodigoBeneficioFiscal.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciTxtCodigoBeneficioFiscal.TextSize = New System.Drawing.Size(163, 13)
        '
        'lciTxtCnpjProdutorIpi
        '
        Me.lciTxtCnpjProdutorIpi.Control = Me.txtCnpjProdutorIpi
        Me.lciTxtCnpjProdutorIpi.Location = New System.Drawing.Point(252, 40)
        Me.lciTxtCnpjProdutorIpi.Name = "lciTxtCnpjProdutorIpi"
        Me.lciTxtCnpjProdutorIpi.Size = New System.Drawing.Size(260, 40)
        Me.lciTxtCnpjProdutorIpi.Text = "CNPJ do Produtor"
        Me.lciTxtCnpjProdutorIpi.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciTxtCnpjProdutorIpi.TextSize = New System.Drawing.Size(163, 13)
        '
        'lciTxtQuantidadeSeloControle
        '
        Me.lciTxtQuantidadeSeloControle.Control = Me.txtQuantidadeSeloControleIpi
        Me.lciTxtQuantidadeSeloControle.Location = New System.Drawing.Point(252, 80)
        Me.lciTxtQuantidadeSeloControle.Name = "lciTxtQuantidadeSeloControle"
        Me.lciTxtQuantidadeSeloControle.Size = New System.Drawing.Size(260, 40)
        Me.lciTxtQuantidadeSeloControle.Text = "Quantidade de Selo de Controle"
        Me.lciTxtQuantidadeSeloControle.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciTxtQuantidadeSeloControle.TextSize = New System.Drawing.Size(163, 13)
        '
        'lciTxtCnpjFabricante
        '
        Me.lciTxtCnpjFabricante.Control = Me.txtCnpjFabricanteMercadoriaIpi
        Me.lciTxtCnpjFabricante.Location = New System.Drawing.Point(252, 120)
        Me.lciTxtCnpjFabricante.Name = "lciTxtCnpjFabricante"
        Me.lciTxtCnpjFabricante.Size = New System.Drawing.Size(260, 40)
        Me.lciTxtCnpjFabricante.Text = "CNPJ do fabricante da mercadoria"
        Me.lciTxtCnpjFabricante.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciTxtCnpjFabricante.TextSize = New System.Drawing.Size(163, 13)
        '
        'lciTxtCodigoEnquadramentoLegal
        '
        Me.lciTxtCodigoEnquadramentoLegal.Control = Me.txtCodigoEnquadramentoLegal
        Me.lciTxtCodigoEnquadramentoLegal.Location = New System.Drawing.Point(0, 0)
        Me.lciTxtCodigoEnquadramentoLegal.Name = "lciTxtCodigoEnquadramentoLegal"
        Me.lciTxtCodigoEnquadramentoLegal.Size = New System.Drawing.Size(252, 40)
        Me.lciTxtCodigoEnquadramentoLegal.Text = "Código de enquadramento legal"
        Me.lciTxtCodigoEnquadramentoLegal.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciTxtCodigoEnquadramentoLegal.TextSize = New System.Drawing.Size(163, 13)
        '
        'lciCmbCategoriaIpi
        '
        Me.lciCmbCategoriaIpi.Control = Me.cmbCategoriaIpi
        Me.lciCmbCategoriaIpi.Location = New System.Drawing.Point(252, 0)
        Me.lciCmbCategoriaIpi.Name = "lciCmbCategoriaIpi"
        Me.lciCmbCategoriaIpi.Size = New System.Drawing.Size(260, 40)
        Me.lciCmbCategoriaIpi.Text = "Categoria IPI"
        Me.lciCmbCategoriaIpi.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciCmbCategoriaIpi.TextSize = New System.Drawing.Size(163, 13)
        '
        'tabEcf
        '
        Me.tabEcf.Appearance.BackColor = System.Drawing.Color.White
        Me.tabEcf.Appearance.Options.UseBackColor = True
        Me.tabEcf.Caption = "ECF"
        Me.tabEcf.Controls.Add(Me.grpCtrlDadosFiscaisEcf)
        Me.tabEcf.ImageOptions.Image = My.Resources.Resources.imposto_16
        Me.tabEcf.ItemShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.tabEcf.Name = "tabEcf"
        Me.tabEcf.Properties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.tabEcf.Size = New System.Drawing.Size(536, 292)
        '
        'grpCtrlDadosFiscaisEcf
        '
        Me.grpCtrlDadosFiscaisEcf.Appearance.BackColor = System.Drawing.Color.White
        Me.grpCtrlDadosFiscaisEcf.Appearance.Options.UseBackColor = True
        Me.grpCtrlDadosFiscaisEcf.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.grpCtrlDadosFiscaisEcf.CaptionImageOptions.Image = My.Resources.Resources.imposto_16
        Me.grpCtrlDadosFiscaisEcf.Controls.Add(Me.lcBaseGrpDadosFiscaisEcf)
        Me.grpCtrlDadosFiscaisEcf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpCtrlDadosFiscaisEcf.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.grpCtrlDadosFiscaisEcf.Location = New System.Drawing.Point(0, 0)
        Me.grpCtrlDadosFiscaisEcf.MinimumSize = New System.Drawing.Size(500, 0)
        Me.grpCtrlDadosFiscaisEcf.Name = "grpCtrlDadosFiscaisEcf"
        Me.grpCtrlDadosFiscaisEcf.Size = New System.Drawing.Size(536, 292)
        Me.grpCtrlDadosFiscaisEcf.TabIndex = 25
        Me.grpCtrlDadosFiscaisEcf.Text = "Ecf"
        '
        'lcBaseGrpDadosFiscaisEcf
        '
        Me.lcBaseGrpDadosFiscaisEcf.AllowCustomization = False
        Me.lcBaseGrpDadosFiscaisEcf.Controls.Add(Me.cmbIpttEcf)
        Me.lcBaseGrpDadosFiscaisEcf.Controls.Add(Me.cmbIatEcf)
        Me.lcBaseGrpDadosFiscaisEcf.Controls.Add(Me.txtAliquotaEcf)
        Me.lcBaseGrpDadosFiscaisEcf.Controls.Add(Me.cmbTributoEcf)
        Me.lcBaseGrpDadosFiscaisEcf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseGrpDadosFiscaisEcf.Location = New System.Drawing.Point(2, 21)
        Me.lcBaseGrpDadosFiscaisEcf.Name = "lcBaseGrpDadosFiscaisEcf"
        Me.lcBaseGrpDadosFiscaisEcf.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseGrpDadosFiscaisEcf.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseGrpDadosFiscaisEcf.Root = Me.lcGrpBaseGrpDadosFiscaisEcf
        Me.lcBaseGrpDadosFiscaisEcf.Size = New System.Drawing.Size(532, 269)
        Me.lcBaseGrpDadosFiscaisEcf.TabIndex = 0
        Me.lcBaseGrpDadosFiscaisEcf.Text = "LayoutControl1"
        '
        'cmbIpttEcf
        '
        Me.cmbIpttEcf.Location = New System.Drawing.Point(204, 28)
        Me.cmbIpttEcf.MenuManager = Me.RibbonControl1
        Me.cmbIpttEcf.Name = "cmbIpttEcf"
        Me.cmbIpttEcf.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbIpttEcf.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbIpttEcf.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbIpttEcf.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbIpttEcf.Size = New System.Drawing.Size(50, 20)
        Me.cmbIpttEcf.TabIndex = 29
        '
        'cmbIatEcf
        '
        Me.cmbIatEcf.EnterMoveNextControl = True
        Me.cmbIatEcf.Location = New System.Drawing.Point(150, 28)
        Me.cmbIatEcf.MenuManager = Me.RibbonControl1
        Me.cmbIatEcf.Name = "cmbIatEcf"
        Me.cmbIatEcf.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbIatEcf.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbIatEcf.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbIatEcf.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbIatEcf.Size = New System.Drawing.Size(50, 20)
        Me.cmbIatEcf.TabIndex = 28
        '
        'txtAliquotaEcf
        '
        Me.txtAliquotaEcf.EnterMoveNextControl = True
        Me.txtAliquotaEcf.Location = New System.Drawing.Point(66, 28)
        Me.txtAliquotaEcf.MenuManager = Me.RibbonControl1
        Me.txtAliquotaEcf.Name = "txtAliquotaEcf"
        Me.txtAliquotaEcf.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAliquotaEcf.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAliquotaEcf.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAliquotaEcf.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAliquotaEcf.Size = New System.Drawing.Size(80, 20)
        Me.txtAliquotaEcf.TabIndex = 27
        '
        'cmbTributoEcf
        '
        Me.cmbTributoEcf.EnterMoveNextControl = True
        Me.cmbTributoEcf.Location = New System.Drawing.Point(12, 28)
        Me.cmbTributoEcf.MenuManager = Me.RibbonControl1
        Me.cmbTributoEcf.Name = "cmbTributoEcf"
        Me.cmbTributoEcf.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbTributoEcf.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbTributoEcf.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbTributoEcf.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbTributoEcf.Size = New System.Drawing.Size(50, 20)
        Me.cmbTributoEcf.TabIndex = 26
        '
        'lcGrpBaseGrpDadosFiscaisEcf
        '
        Me.lcGrpBaseGrpDadosFiscaisEcf.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseGrpDadosFiscaisEcf.GroupBordersVisible = False
        Me.lcGrpBaseGrpDadosFiscaisEcf.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCmbTributoDadosFiscaisEcf, Me.lciTxtAliquota, Me.lciCmbIatEcf, Me.lciCmbIpttEcf})
        Me.lcGrpBaseGrpDadosFiscaisEcf.Name = "lcGrpBaseGrpDadosFiscaisEcf"
        Me.lcGrpBaseGrpDadosFiscaisEcf.Size = New System.Drawing.Size(532, 269)
        Me.lcGrpBaseGrpDadosFiscaisEcf.TextVisible = False
        '
        'lciCmbTributoDadosFiscaisEcf
        '
        Me.lciCmbTributoDadosFiscaisEcf.Control = Me.cmbTributoEcf
        Me.lciCmbTributoDadosFiscaisEcf.Location = New System.Drawing.Point(0, 0)
        Me.lciCmbTributoDadosFiscaisEcf.MaxSize = New System.Drawing.Size(54, 40)
        Me.lciCmbTributoDadosFiscaisEcf.MinSize = New System.Drawing.Size(54, 40)
        Me.lciCmbTributoDadosFiscaisEcf.Name = "lciCmbTributoDadosFiscaisEcf"
        Me.lciCmbTributoDadosFiscaisEcf.Size = New System.Drawing.Size(54, 249)
        Me.lciCmbTributoDadosFiscaisEcf.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbTributoDadosFiscaisEcf.Text = "Tributo"
        Me.lciCmbTributoDadosFiscaisEcf.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciCmbTributoDadosFiscaisEcf.TextSize = New System.Drawing.Size(39, 13)
        '
        'lciTxtAliquota
        '
        Me.lciTxtAliquota.Control = Me.txtAliquotaEcf
        Me.lciTxtAliquota.Location = New System.Drawing.Point(54, 0)
        Me.lciTxtAliquota.MaxSize = New System.Drawing.Size(84, 40)
        Me.lciTxtAliquota.MinSize = New System.Drawing.Size(84, 40)
        Me.lciTxtAliquota.Name = "lciTxtAliquota"
        Me.lciTxtAliquota.Size = New System.Drawing.Size(84, 249)
        Me.lciTxtAliquota.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtAliquota.Text = "Alíquota"
        Me.lciTxtAliquota.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciTxtAliquota.TextSize = New System.Drawing.Size(39, 13)
        '
        'lciCmbIatEcf
        '
        Me.lciCmbIatEcf.Control = Me.cmbIatEcf
        Me.lciCmbIatEcf.Location = New System.Drawing.Point(138, 0)
        Me.lciCmbIatEcf.MaxSize = New System.Drawing.Size(54, 40)
        Me.lciCmbIatEcf.MinSize = New System.Drawing.Size(54, 40)
        Me.lciCmbIatEcf.Name = "lciCmbIatEcf"
        Me.lciCmbIatEcf.Size = New System.Drawing.Size(54, 249)
        Me.lciCmbIatEcf.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbIatEcf.Text = "IAT"
        Me.lciCmbIatEcf.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciCmbIatEcf.TextSize = New System.Drawing.Size(39, 13)
        '
        'lciCmbIpttEcf
        '
        Me.lciCmbIpttEcf.Control = Me.cmbIpttEcf
        Me.lciCmbIpttEcf.Location = New System.Drawing.Point(192, 0)
        Me.lciCmbIpttEcf.MaxSize = New System.Drawing.Size(54, 40)
        Me.lciCmbIpttEcf.MinSize = New System.Drawing.Size(54, 40)
        Me.lciCmbIpttEcf.Name = "lciCmbIpttEcf"
        Me.lciCmbIpttEcf.Size = New System.Drawing.Size(320, 249)
        Me.lciCmbIpttEcf.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbIpttEcf.Text = "IPTT"
        Me.lciCmbIpttEcf.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciCmbIpttEcf.TextSize = New System.Drawing.Size(39, 13)
        '
        'tabNfceSat
        '
        Me.tabNfceSat.Appearance.BackColor = System.Drawing.Color.White
        Me.tabNfceSat.Appearance.Options.UseBackColor = True
        Me.tabNfceSat.Caption = "NFCe/SAT"
        Me.tabNfceSat.Controls.Add(Me.cgrpCtrlDadosFiscaisNfceSat)
        Me.tabNfceSat.ImageOptions.Image = My.Resources.Resources.imposto_16
        Me.tabNfceSat.ItemShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.tabNfceSat.Name = "tabNfceSat"
        Me.tabNfceSat.Properties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.tabNfceSat.Size = New System.Drawing.Size(536, 292)
        '
        'cgrpCtrlDadosFiscaisNfceSat
        '
        Me.cgrpCtrlDadosFiscaisNfceSat.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cgrpCtrlDadosFiscaisNfceSat.Appearance.Options.UseBackColor = True
        Me.cgrpCtrlDadosFiscaisNfceSat.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cgrpCtrlDadosFiscaisNfceSat.CaptionImageOptions.Image = My.Resources.Resources.imposto_16
        Me.cgrpCtrlDadosFiscaisNfceSat.Controls.Add(Me.lcBaseGrpDadosFiscaisNfceSat)
        Me.cgrpCtrlDadosFiscaisNfceSat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cgrpCtrlDadosFiscaisNfceSat.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.cgrpCtrlDadosFiscaisNfceSat.Location = New System.Drawing.Point(0, 0)
        Me.cgrpCtrlDadosFiscaisNfceSat.MinimumSize = New System.Drawing.Size(500, 0)
        Me.cgrpCtrlDadosFiscaisNfceSat.Name = "cgrpCtrlDadosFiscaisNfceSat"
        Me.cgrpCtrlDadosFiscaisNfceSat.Size = New System.Drawing.Size(536, 292)
        Me.cgrpCtrlDadosFiscaisNfceSat.TabIndex = 17
        Me.cgrpCtrlDadosFiscaisNfceSat.Text = "Nfce / Sat"
        '
        'lcBaseGrpDadosFiscaisNfceSat
        '
        Me.lcBaseGrpDadosFiscaisNfceSat.AllowCustomization = False
        Me.lcBaseGrpDadosFiscaisNfceSat.Controls.Add(Me.btnAdicionarCest)
        Me.lcBaseGrpDadosFiscaisNfceSat.Controls.Add(Me.btnAdicionarNcm)
        Me.lcBaseGrpDadosFiscaisNfceSat.Controls.Add(Me.btnAdicionarCfop)
        Me.lcBaseGrpDadosFiscaisNfceSat.Controls.Add(Me.btnAdicionarGrupoFiscal)
        Me.lcBaseGrpDadosFiscaisNfceSat.Controls.Add(Me.txtTextoFiscal)
        Me.lcBaseGrpDadosFiscaisNfceSat.Controls.Add(Me.cmbOrigemDaMercadoria)
        Me.lcBaseGrpDadosFiscaisNfceSat.Controls.Add(Me.cmbCodigoCest)
        Me.lcBaseGrpDadosFiscaisNfceSat.Controls.Add(Me.txtCodigoNcm)
        Me.lcBaseGrpDadosFiscaisNfceSat.Controls.Add(Me.cmbCfopNfceSat)
        Me.lcBaseGrpDadosFiscaisNfceSat.Controls.Add(Me.cmbGrupoFiscalNfceSat)
        Me.lcBaseGrpDadosFiscaisNfceSat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseGrpDadosFiscaisNfceSat.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseGrpDadosFiscaisNfceSat.Name = "lcBaseGrpDadosFiscaisNfceSat"
        Me.lcBaseGrpDadosFiscaisNfceSat.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseGrpDadosFiscaisNfceSat.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseGrpDadosFiscaisNfceSat.Root = Me.lcGrpBaseGrpDadosFiscaisNfceSat
        Me.lcBaseGrpDadosFiscaisNfceSat.Size = New System.Drawing.Size(536, 292)
        Me.lcBaseGrpDadosFiscaisNfceSat.TabIndex = 0
        Me.lcBaseGrpDadosFiscaisNfceSat.Text = "LayoutControl1"
        '
        'btnAdicionarCest
        '
        Me.btnAdicionarCest.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnAdicionarCest.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdicionarCest.ImageOptions.Image = My.Resources.Resources.adicionar_novo_cadastro_16
        Me.btnAdicionarCest.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnAdicionarCest.Location = New System.Drawing.Point(214, 68)
        Me.btnAdicionarCest.Name = "btnAdicionarCest"
        Me.btnAdicionarCest.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnAdicionarCest.Size = New System.Drawing.Size(30, 19)
        ToolTipTitleItem10.Text = "Cadastro de Produtos"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Adicionar um novo Código Cest."
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = "Cydarel"
        SuperToolTip9.Items.Add(ToolTipTitleItem10)
        SuperToolTip9.Items.Add(ToolTipItem10)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip9.Items.Add(ToolTipTitleItem11)
        Me.btnAdicionarCest.SuperTip = SuperToolTip9
        Me.btnAdicionarCest.TabIndex = 1004
        Me.btnAdicionarCest.TabStop = False
        '
        'btnAdicionarNcm
        '
        Me.btnAdicionarNcm.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnAdicionarNcm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdicionarNcm.ImageOptions.Image = My.Resources.Resources.adicionar_novo_cadastro_16
        Me.btnAdicionarNcm.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnAdicionarNcm.Location = New System.Drawing.Point(96, 68)
        Me.btnAdicionarNcm.Name = "btnAdicionarNcm"
        Me.btnAdicionarNcm.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnAdicionarNcm.Size = New System.Drawing.Size(30, 19)
        ToolTipTitleItem12.Text = "cadastro de Produtos"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Adicionar um novo Código Ncm."
        ToolTipTitleItem13.LeftIndent = 6
        ToolTipTitleItem13.Text = "Cydarel"
        SuperToolTip10.Items.Add(ToolTipTitleItem12)
        SuperToolTip10.Items.Add(ToolTipItem11)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip10.Items.Add(ToolTipTitleItem13)
        Me.btnAdicionarNcm.SuperTip = SuperToolTip10
        Me.btnAdicionarNcm.TabIndex = 1003
        Me.btnAdicionarNcm.TabStop = False
        '
        'btnAdicionarCfop
        '
        Me.btnAdicionarCfop.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnAdicionarCfop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdicionarCfop.ImageOptions.Image = My.Resources.Resources.adicionar_novo_cadastro_16
        Me.btnAdicionarCfop.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnAdicionarCfop.Location = New System.Drawing.Point(334, 28)
        Me.btnAdicionarCfop.Name = "btnAdicionarCfop"
        Me.btnAdicionarCfop.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnAdicionarCfop.Size = New System.Drawing.Size(30, 19)
        ToolTipTitleItem14.Text = "Cadastro de Produtos"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Adicionar um novo Código Cfop."
        ToolTipTitleItem15.LeftIndent = 6
        ToolTipTitleItem15.Text = "Cydarel"
        SuperToolTip11.Items.Add(ToolTipTitleItem14)
        SuperToolTip11.Items.Add(ToolTipItem12)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem11)
        SuperToolTip11.Items.Add(ToolTipTitleItem15)
        Me.btnAdicionarCfop.SuperTip = SuperToolTip11
        Me.btnAdicionarCfop.TabIndex = 1002
        Me.btnAdicionarCfop.TabStop = False
        '
        'btnAdicionarGrupoFiscal
        '
        Me.btnAdicionarGrupoFiscal.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnAdicionarGrupoFiscal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdicionarGrupoFiscal.ImageOptions.Image = My.Resources.Resources.adicionar_novo_cadastro_16
        Me.btnAdicionarGrupoFiscal.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnAdicionarGrupoFiscal.Location = New System.Drawing.Point(216, 28)
        Me.btnAdicionarGrupoFiscal.Name = "btnAdicionarGrupoFiscal"
        Me.btnAdicionarGrupoFiscal.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnAdicionarGrupoFiscal.Size = New System.Drawing.Size(30, 19)
        ToolTipTitleItem16.Text = "Cadastro de Produtos"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Adicionar um novo Grupo Fiscal."
        ToolTipTitleItem17.LeftIndent = 6
        ToolTipTitleItem17.Text = "Cydarel"
        SuperToolTip12.Items.Add(ToolTipTitleItem16)
        SuperToolTip12.Items.Add(ToolTipItem13)
        SuperToolTip12.Items.Add(ToolTipSeparatorItem12)
        SuperToolTip12.Items.Add(ToolTipTitleItem17)
        Me.btnAdicionarGrupoFiscal.SuperTip = SuperToolTip12
        Me.btnAdicionarGrupoFiscal.TabIndex = 1001
        Me.btnAdicionarGrupoFiscal.TabStop = False
        '
        'txtTextoFiscal
        '
        Me.txtTextoFiscal.Location = New System.Drawing.Point(12, 148)
        Me.txtTextoFiscal.MenuManager = Me.RibbonControl1
        Me.txtTextoFiscal.Name = "txtTextoFiscal"
        Me.txtTextoFiscal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTextoFiscal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTextoFiscal.Size = New System.Drawing.Size(300, 20)
        Me.txtTextoFiscal.TabIndex = 23
        '
        'cmbOrigemDaMercadoria
        '
        Me.cmbOrigemDaMercadoria.EnterMoveNextControl = True
        Me.cmbOrigemDaMercadoria.Location = New System.Drawing.Point(12, 108)
        Me.cmbOrigemDaMercadoria.MenuManager = Me.RibbonControl1
        Me.cmbOrigemDaMercadoria.Name = "cmbOrigemDaMercadoria"
        Me.cmbOrigemDaMercadoria.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbOrigemDaMercadoria.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbOrigemDaMercadoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbOrigemDaMercadoria.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbOrigemDaMercadoria.Size = New System.Drawing.Size(300, 20)
        Me.cmbOrigemDaMercadoria.TabIndex = 22
        '
        'cmbCodigoCest
        '
        Me.cmbCodigoCest.EnterMoveNextControl = True
        Me.cmbCodigoCest.Location = New System.Drawing.Point(130, 68)
        Me.cmbCodigoCest.MenuManager = Me.RibbonControl1
        Me.cmbCodigoCest.Name = "cmbCodigoCest"
        Me.cmbCodigoCest.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbCodigoCest.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCodigoCest.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbCodigoCest.Size = New System.Drawing.Size(80, 20)
        Me.cmbCodigoCest.TabIndex = 21
        '
        'txtCodigoNcm
        '
        Me.txtCodigoNcm.EnterMoveNextControl = True
        Me.txtCodigoNcm.Location = New System.Drawing.Point(12, 68)
        Me.txtCodigoNcm.MenuManager = Me.RibbonControl1
        Me.txtCodigoNcm.Name = "txtCodigoNcm"
        Me.txtCodigoNcm.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodigoNcm.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCodigoNcm.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoNcm.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoNcm.Size = New System.Drawing.Size(80, 20)
        Me.txtCodigoNcm.TabIndex = 20
        '
        'cmbCfopNfceSat
        '
        Me.cmbCfopNfceSat.EnterMoveNextControl = True
        Me.cmbCfopNfceSat.Location = New System.Drawing.Point(250, 28)
        Me.cmbCfopNfceSat.MenuManager = Me.RibbonControl1
        Me.cmbCfopNfceSat.Name = "cmbCfopNfceSat"
        Me.cmbCfopNfceSat.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbCfopNfceSat.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCfopNfceSat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbCfopNfceSat.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCfopNfceSat.Size = New System.Drawing.Size(80, 20)
        Me.cmbCfopNfceSat.TabIndex = 19
        '
        'cmbGrupoFiscalNfceSat
        '
        Me.cmbGrupoFiscalNfceSat.EnterMoveNextControl = True
        Me.cmbGrupoFiscalNfceSat.Location = New System.Drawing.Point(12, 28)
        Me.cmbGrupoFiscalNfceSat.MenuManager = Me.RibbonControl1
        Me.cmbGrupoFiscalNfceSat.Name = "cmbGrupoFiscalNfceSat"
        Me.cmbGrupoFiscalNfceSat.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbGrupoFiscalNfceSat.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbGrupoFiscalNfceSat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbGrupoFiscalNfceSat.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbGrupoFiscalNfceSat.Size = New System.Drawing.Size(200, 20)
        Me.cmbGrupoFiscalNfceSat.TabIndex = 18
        '
        'lcGrpBaseGrpDadosFiscaisNfceSat
        '
        Me.lcGrpBaseGrpDadosFiscaisNfceSat.AppearanceGroup.BackColor = System.Drawing.Color.White
        Me.lcGrpBaseGrpDadosFiscaisNfceSat.AppearanceGroup.Options.UseBackColor = True
        Me.lcGrpBaseGrpDadosFiscaisNfceSat.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseGrpDadosFiscaisNfceSat.GroupBordersVisible = False
        Me.lcGrpBaseGrpDadosFiscaisNfceSat.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCmbGrupoFiscalNfceSat, Me.lciTxtNcmNfceSat, Me.lciCmbOrigemDaMercadoriaNfceSat, Me.lciTxtTextoFiscalNfceSat, Me.lciCmbCfopNfceSat, Me.lciCmbCodigoCestNfceSat, Me.lciBtnAdicionarGrupoFiscal, Me.lciBtnAdicionarCfop, Me.lciBtnAdicionarNcm, Me.lciBtnAdicionarCest})
        Me.lcGrpBaseGrpDadosFiscaisNfceSat.Name = "lcGrpBaseGrpDadosFiscaisNfceSat"
        Me.lcGrpBaseGrpDadosFiscaisNfceSat.Size = New System.Drawing.Size(536, 292)
        Me.lcGrpBaseGrpDadosFiscaisNfceSat.TextVisible = False
        '
        'lciCmbGrupoFiscalNfceSat
        '
        Me.lciCmbGrupoFiscalNfceSat.Control = Me.cmbGrupoFiscalNfceSat
        Me.lciCmbGrupoFiscalNfceSat.Location = New System.Drawing.Point(0, 0)
        Me.lciCmbGrupoFiscalNfceSat.MaxSize = New System.Drawing.Size(204, 0)
        Me.lciCmbGrupoFiscalNfceSat.MinSize = New System.Drawing.Size(109, 40)
        Me.lciCmbGrupoFiscalNfceSat.Name = "lciCmbGrupoFiscalNfceSat"
        Me.lciCmbGrupoFiscalNfceSat.Size = New System.Drawing.Size(204, 40)
        Me.lciCmbGrupoFiscalNfceSat.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbGrupoFiscalNfceSat.Text = "Grupo Fiscal NFCe / SAT*"
        Me.lciCmbGrupoFiscalNfceSat.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciCmbGrupoFiscalNfceSat.TextSize = New System.Drawing.Size(122, 13)
        '
        'lciTxtNcmNfceSat
        '
        Me.lciTxtNcmNfceSat.Control = Me.txtCodigoNcm
        Me.lciTxtNcmNfceSat.Location = New System.Drawing.Point(0, 40)
        Me.lciTxtNcmNfceSat.MaxSize = New System.Drawing.Size(84, 40)
        Me.lciTxtNcmNfceSat.MinSize = New System.Drawing.Size(84, 40)
        Me.lciTxtNcmNfceSat.Name = "lciTxtNcmNfceSat"
        Me.lciTxtNcmNfceSat.Size = New System.Drawing.Size(84, 40)
        Me.lciTxtNcmNfceSat.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtNcmNfceSat.Text = "Código Ncm*"
        Me.lciTxtNcmNfceSat.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciTxtNcmNfceSat.TextSize = New System.Drawing.Size(122, 13)
        '
        'lciCmbOrigemDaMercadoriaNfceSat
        '
        Me.lciCmbOrigemDaMercadoriaNfceSat.Control = Me.cmbOrigemDaMercadoria
        Me.lciCmbOrigemDaMercadoriaNfceSat.Location = New System.Drawing.Point(0, 80)
        Me.lciCmbOrigemDaMercadoriaNfceSat.MaxSize = New System.Drawing.Size(304, 40)
        Me.lciCmbOrigemDaMercadoriaNfceSat.MinSize = New System.Drawing.Size(109, 40)
        Me.lciCmbOrigemDaMercadoriaNfceSat.Name = "lciCmbOrigemDaMercadoriaNfceSat"
        Me.lciCmbOrigemDaMercadoriaNfceSat.Size = New System.Drawing.Size(516, 40)
        Me.lciCmbOrigemDaMercadoriaNfceSat.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbOrigemDaMercadoriaNfceSat.Text = "Origem da mercadoria*"
        Me.lciCmbOrigemDaMercadoriaNfceSat.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciCmbOrigemDaMercadoriaNfceSat.TextSize = New System.Drawing.Size(122, 13)
        '
        'lciTxtTextoFiscalNfceSat
        '
        Me.lciTxtTextoFiscalNfceSat.Control = Me.txtTextoFiscal
        Me.lciTxtTextoFiscalNfceSat.Location = New System.Drawing.Point(0, 120)
        Me.lciTxtTextoFiscalNfceSat.MaxSize = New System.Drawing.Size(304, 40)
        Me.lciTxtTextoFiscalNfceSat.MinSize = New System.Drawing.Size(109, 40)
        Me.lciTxtTextoFiscalNfceSat.Name = "lciTxtTextoFiscalNfceSat"
        Me.lciTxtTextoFiscalNfceSat.Size = New System.Drawing.Size(516, 152)
        Me.lciTxtTextoFiscalNfceSat.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtTextoFiscalNfceSat.Text = "Texto Fiscal"
        Me.lciTxtTextoFiscalNfceSat.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciTxtTextoFiscalNfceSat.TextSize = New System.Drawing.Size(122, 13)
        '
        'lciCmbCfopNfceSat
        '
        Me.lciCmbCfopNfceSat.Control = Me.cmbCfopNfceSat
        Me.lciCmbCfopNfceSat.Location = New System.Drawing.Point(238, 0)
        Me.lciCmbCfopNfceSat.MaxSize = New System.Drawing.Size(84, 40)
        Me.lciCmbCfopNfceSat.MinSize = New System.Drawing.Size(84, 40)
        Me.lciCmbCfopNfceSat.Name = "lciCmbCfopNfceSat"
        Me.lciCmbCfopNfceSat.Size = New System.Drawing.Size(84, 40)
        Me.lciCmbCfopNfceSat.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbCfopNfceSat.Text = "CFOP*"
        Me.lciCmbCfopNfceSat.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciCmbCfopNfceSat.TextSize = New System.Drawing.Size(122, 13)
        '
        'lciCmbCodigoCestNfceSat
        '
        Me.lciCmbCodigoCestNfceSat.Control = Me.cmbCodigoCest
        Me.lciCmbCodigoCestNfceSat.Location = New System.Drawing.Point(118, 40)
        Me.lciCmbCodigoCestNfceSat.MaxSize = New System.Drawing.Size(84, 40)
        Me.lciCmbCodigoCestNfceSat.MinSize = New System.Drawing.Size(84, 40)
        Me.lciCmbCodigoCestNfceSat.Name = "lciCmbCodigoCestNfceSat"
        Me.lciCmbCodigoCestNfceSat.Size = New System.Drawing.Size(84, 40)
        Me.lciCmbCodigoCestNfceSat.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbCodigoCestNfceSat.Text = "Código Cest*"
        Me.lciCmbCodigoCestNfceSat.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciCmbCodigoCestNfceSat.TextSize = New System.Drawing.Size(122, 13)
        '
        'lciBtnAdicionarGrupoFiscal
        '
        Me.lciBtnAdicionarGrupoFiscal.Control = Me.btnAdicionarGrupoFiscal
        Me.lciBtnAdicionarGrupoFiscal.Location = New System.Drawing.Point(204, 0)
        Me.lciBtnAdicionarGrupoFiscal.MaxSize = New System.Drawing.Size(34, 39)
        Me.lciBtnAdicionarGrupoFiscal.MinSize = New System.Drawing.Size(34, 39)
        Me.lciBtnAdicionarGrupoFiscal.Name = "lciBtnAdicionarGrupoFiscal"
        Me.lciBtnAdicionarGrupoFiscal.Size = New System.Drawing.Size(34, 40)
        Me.lciBtnAdicionarGrupoFiscal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnAdicionarGrupoFiscal.Text = " "
        Me.lciBtnAdicionarGrupoFiscal.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciBtnAdicionarGrupoFiscal.TextSize = New System.Drawing.Size(122, 13)
        '
        'lciBtnAdicionarCfop
        '
        Me.lciBtnAdicionarCfop.Control = Me.btnAdicionarCfop
        Me.lciBtnAdicionarCfop.Location = New System.Drawing.Point(322, 0)
        Me.lciBtnAdicionarCfop.MaxSize = New System.Drawing.Size(34, 39)
        Me.lciBtnAdicionarCfop.MinSize = New System.Drawing.Size(34, 39)
        Me.lciBtnAdicionarCfop.Name = "lciBtnAdicionarCfop"
        Me.lciBtnAdicionarCfop.Size = New System.Drawing.Size(194, 40)
        Me.lciBtnAdicionarCfop.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnAdicionarCfop.Text = " "
        Me.lciBtnAdicionarCfop.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciBtnAdicionarCfop.TextSize = New System.Drawing.Size(122, 13)
        '
        'lciBtnAdicionarNcm
        '
        Me.lciBtnAdicionarNcm.Control = Me.btnAdicionarNcm
        Me.lciBtnAdicionarNcm.Location = New System.Drawing.Point(84, 40)
        Me.lciBtnAdicionarNcm.MaxSize = New System.Drawing.Size(34, 39)
        Me.lciBtnAdicionarNcm.MinSize = New System.Drawing.Size(34, 39)
        Me.lciBtnAdicionarNcm.Name = "lciBtnAdicionarNcm"
        Me.lciBtnAdicionarNcm.Size = New System.Drawing.Size(34, 40)
        Me.lciBtnAdicionarNcm.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnAdicionarNcm.Text = " "
        Me.lciBtnAdicionarNcm.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciBtnAdicionarNcm.TextSize = New System.Drawing.Size(122, 13)
        '
        'lciBtnAdicionarCest
        '
        Me.lciBtnAdicionarCest.Control = Me.btnAdicionarCest
        Me.lciBtnAdicionarCest.Location = New System.Drawing.Point(202, 40)
        Me.lciBtnAdicionarCest.MaxSize = New System.Drawing.Size(34, 39)
        Me.lciBtnAdicionarCest.MinSize = New System.Drawing.Size(34, 39)
        Me.lciBtnAdicionarCest.Name = "lciBtnAdicionarCest"
        Me.lciBtnAdicionarCest.Size = New System.Drawing.Size(314, 40)
        Me.lciBtnAdicionarCest.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnAdicionarCest.Text = " "
        Me.lciBtnAdicionarCest.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciBtnAdicionarCest.TextSize = New System.Drawing.Size(122, 13)
        '
        'tabBalanca
        '
        Me.tabBalanca.Appearance.BackColor = System.Drawing.Color.White
        Me.tabBalanca.Appearance.Options.UseBackColor = True
        Me.tabBalanca.Caption = "Balança"
        Me.tabBalanca.Controls.Add(Me.grpBalanca)
        Me.tabBalanca.ImageOptions.Image = My.Resources.Resources.balanca_16
        Me.tabBalanca.ItemShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.tabBalanca.Name = "tabBalanca"
        Me.tabBalanca.Properties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.tabBalanca.Size = New System.Drawing.Size(536, 292)
        '
        'grpBalanca
        '
        Me.grpBalanca.Appearance.BackColor = System.Drawing.Color.White
        Me.grpBalanca.Appearance.Options.UseBackColor = True
        Me.grpBalanca.Controls.Add(Me.lcBaseGrpBalança)
        Me.grpBalanca.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpBalanca.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.grpBalanca.Location = New System.Drawing.Point(0, 0)
    End Sub

End Class
