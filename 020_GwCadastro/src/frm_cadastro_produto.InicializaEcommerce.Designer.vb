Partial Class frm_cadastro_produto
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_produto))
        Me.grpBalanca.Name = "grpBalanca"
        Me.grpBalanca.Size = New System.Drawing.Size(536, 292)
        Me.grpBalanca.TabIndex = 52
        Me.grpBalanca.Text = "Balança"
        Me.lcBaseGrpBalança.Controls.Add(Me.memReceitaInfoExtra)
        Me.lcBaseGrpBalança.Controls.Add(Me.txtDiasVencimento)
        Me.lcBaseGrpBalança.Controls.Add(Me.txtCodigoEtiqueta)
        Me.lcBaseGrpBalança.Controls.Add(Me.txtCodigoDepartamento)
        Me.lcBaseGrpBalança.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseGrpBalança.Location = New System.Drawing.Point(2, 21)
        Me.lcBaseGrpBalança.Name = "lcBaseGrpBalança"
        Me.lcBaseGrpBalança.Root = Me.lcgrpBaseGrpBalanca
        Me.lcBaseGrpBalança.Size = New System.Drawing.Size(532, 269)
        Me.lcBaseGrpBalança.TabIndex = 0
        Me.lcBaseGrpBalança.Text = "LayoutControl2"
        '
        'memReceitaInfoExtra
        '
        Me.memReceitaInfoExtra.Enabled = False
        Me.memReceitaInfoExtra.Location = New System.Drawing.Point(12, 108)
        Me.memReceitaInfoExtra.MenuManager = Me.RibbonControl1
        Me.memReceitaInfoExtra.Name = "memReceitaInfoExtra"
        Me.memReceitaInfoExtra.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.memReceitaInfoExtra.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.memReceitaInfoExtra.Properties.MaxLength = 250
        Me.memReceitaInfoExtra.Size = New System.Drawing.Size(508, 149)
        Me.memReceitaInfoExtra.StyleController = Me.lcBaseGrpBalança
        Me.memReceitaInfoExtra.TabIndex = 57
        '
        'txtDiasVencimento
        '
        Me.txtDiasVencimento.Enabled = False
        Me.txtDiasVencimento.EnterMoveNextControl = True
        Me.txtDiasVencimento.Location = New System.Drawing.Point(387, 28)
        Me.txtDiasVencimento.MenuManager = Me.RibbonControl1
        Me.txtDiasVencimento.Name = "txtDiasVencimento"
        Me.txtDiasVencimento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDiasVencimento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDiasVencimento.Size = New System.Drawing.Size(133, 20)
        Me.txtDiasVencimento.StyleController = Me.lcBaseGrpBalança
        Me.txtDiasVencimento.TabIndex = 55
        '
        'txtCodigoEtiqueta
        '
        Me.txtCodigoEtiqueta.Enabled = False
        Me.txtCodigoEtiqueta.EnterMoveNextControl = True
        Me.txtCodigoEtiqueta.Location = New System.Drawing.Point(12, 68)
        Me.txtCodigoEtiqueta.MenuManager = Me.RibbonControl1
        Me.txtCodigoEtiqueta.Name = "txtCodigoEtiqueta"
        Me.txtCodigoEtiqueta.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoEtiqueta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoEtiqueta.Size = New System.Drawing.Size(508, 20)
        Me.txtCodigoEtiqueta.StyleController = Me.lcBaseGrpBalança
        Me.txtCodigoEtiqueta.TabIndex = 56
        '
        'txtCodigoDepartamento
        '
        Me.txtCodigoDepartamento.Enabled = False
        Me.txtCodigoDepartamento.EnterMoveNextControl = True
        Me.txtCodigoDepartamento.Location = New System.Drawing.Point(12, 28)
        Me.txtCodigoDepartamento.MenuManager = Me.RibbonControl1
        Me.txtCodigoDepartamento.Name = "txtCodigoDepartamento"
        Me.txtCodigoDepartamento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoDepartamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoDepartamento.Size = New System.Drawing.Size(371, 20)
        Me.txtCodigoDepartamento.StyleController = Me.lcBaseGrpBalança
        Me.txtCodigoDepartamento.TabIndex = 54
        '
        'lcgrpBaseGrpBalanca
        '
        Me.lcgrpBaseGrpBalanca.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgrpBaseGrpBalanca.GroupBordersVisible = False
        Me.lcgrpBaseGrpBalanca.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTxtCodigoDepartamento, Me.lciTxtDiasVencimento, Me.lciTxtCodigoEtiqueta, Me.lciMemReceitaInfoExtra})
        Me.lcgrpBaseGrpBalanca.Name = "lcgrpBaseGrpBalanca"
        Me.lcgrpBaseGrpBalanca.Size = New System.Drawing.Size(532, 269)
        Me.lcgrpBaseGrpBalanca.TextVisible = False
        '
        'lciTxtCodigoDepartamento
        '
        Me.lciTxtCodigoDepartamento.Control = Me.txtCodigoDepartamento
        Me.lciTxtCodigoDepartamento.Location = New System.Drawing.Point(0, 0)
        Me.lciTxtCodigoDepartamento.Name = "lciTxtCodigoDepartamento"
        Me.lciTxtCodigoDepartamento.Size = New System.Drawing.Size(375, 40)
        Me.lciTxtCodigoDepartamento.Text = "Código do Departamento"
        Me.lciTxtCodigoDepartamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtCodigoDepartamento.TextSize = New System.Drawing.Size(133, 13)
        '
        'lciTxtDiasVencimento
        '
        Me.lciTxtDiasVencimento.Control = Me.txtDiasVencimento
        Me.lciTxtDiasVencimento.Location = New System.Drawing.Point(375, 0)
        Me.lciTxtDiasVencimento.Name = "lciTxtDiasVencimento"
        Me.lciTxtDiasVencimento.Size = New System.Drawing.Size(137, 40)
        Me.lciTxtDiasVencimento.Text = "Dias Vencimento"
        Me.lciTxtDiasVencimento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtDiasVencimento.TextSize = New System.Drawing.Size(133, 13)
        '
        'lciTxtCodigoEtiqueta
        '
        Me.lciTxtCodigoEtiqueta.Control = Me.txtCodigoEtiqueta
        Me.lciTxtCodigoEtiqueta.Location = New System.Drawing.Point(0, 40)
        Me.lciTxtCodigoEtiqueta.Name = "lciTxtCodigoEtiqueta"
        Me.lciTxtCodigoEtiqueta.Size = New System.Drawing.Size(512, 40)
        Me.lciTxtCodigoEtiqueta.Text = "Código da Etiqueta"
        Me.lciTxtCodigoEtiqueta.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtCodigoEtiqueta.TextSize = New System.Drawing.Size(133, 13)
        '
        'lciMemReceitaInfoExtra
        '
        Me.lciMemReceitaInfoExtra.Control = Me.memReceitaInfoExtra
        Me.lciMemReceitaInfoExtra.Location = New System.Drawing.Point(0, 80)
        Me.lciMemReceitaInfoExtra.Name = "lciMemReceitaInfoExtra"
        Me.lciMemReceitaInfoExtra.Size = New System.Drawing.Size(512, 169)
        Me.lciMemReceitaInfoExtra.Text = "Receita Informações Extras"
        Me.lciMemReceitaInfoExtra.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciMemReceitaInfoExtra.TextSize = New System.Drawing.Size(133, 13)
        '
        'tabNfe
        '
        Me.tabNfe.Appearance.BackColor = System.Drawing.Color.White
        Me.tabNfe.Appearance.Options.UseBackColor = True
        Me.tabNfe.Caption = "NFE"
        Me.tabNfe.Controls.Add(Me.grpNfe)
        Me.tabNfe.ImageOptions.Image = My.Resources.Resources.nfe_16
        Me.tabNfe.ItemShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.tabNfe.Name = "tabNfe"
        Me.tabNfe.Properties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.tabNfe.Size = New System.Drawing.Size(536, 292)
        '
        'grpNfe
        '
        Me.grpNfe.Appearance.BackColor = System.Drawing.Color.White
        Me.grpNfe.Appearance.Options.UseBackColor = True
        Me.grpNfe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.grpNfe.Controls.Add(Me.lcBaseGrpNfe)
        Me.grpNfe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpNfe.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.grpNfe.Location = New System.Drawing.Point(0, 0)
        Me.grpNfe.Name = "grpNfe"
        Me.grpNfe.Size = New System.Drawing.Size(536, 292)
        Me.grpNfe.TabIndex = 41
        Me.grpNfe.Text = "NFE"
        '
        'lcBaseGrpNfe
        '
        Me.lcBaseGrpNfe.Controls.Add(Me.cmbGrupoFiscalNfe)
        Me.lcBaseGrpNfe.Controls.Add(Me.txtCodigoEan)
        Me.lcBaseGrpNfe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseGrpNfe.Location = New System.Drawing.Point(2, 21)
        Me.lcBaseGrpNfe.Name = "lcBaseGrpNfe"
        Me.lcBaseGrpNfe.Root = Me.lcGrpBaseGrpNfe
        Me.lcBaseGrpNfe.Size = New System.Drawing.Size(532, 269)
        Me.lcBaseGrpNfe.TabIndex = 0
        Me.lcBaseGrpNfe.Text = "LayoutControl1"
        '
        'cmbGrupoFiscalNfe
        '
        Me.cmbGrupoFiscalNfe.EnterMoveNextControl = True
        Me.cmbGrupoFiscalNfe.Location = New System.Drawing.Point(12, 28)
        Me.cmbGrupoFiscalNfe.MenuManager = Me.RibbonControl1
        Me.cmbGrupoFiscalNfe.Name = "cmbGrupoFiscalNfe"
        Me.cmbGrupoFiscalNfe.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbGrupoFiscalNfe.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbGrupoFiscalNfe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGrupoFiscalNfe.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbGrupoFiscalNfe.Size = New System.Drawing.Size(251, 20)
        Me.cmbGrupoFiscalNfe.StyleController = Me.lcBaseGrpNfe
        Me.cmbGrupoFiscalNfe.TabIndex = 42
        '
        'txtCodigoEan
        '
        Me.txtCodigoEan.Location = New System.Drawing.Point(267, 28)
        Me.txtCodigoEan.MenuManager = Me.RibbonControl1
        Me.txtCodigoEan.Name = "txtCodigoEan"
        Me.txtCodigoEan.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoEan.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoEan.Size = New System.Drawing.Size(253, 20)
        Me.txtCodigoEan.StyleController = Me.lcBaseGrpNfe
        Me.txtCodigoEan.TabIndex = 43
        '
        'lcGrpBaseGrpNfe
        '
        Me.lcGrpBaseGrpNfe.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseGrpNfe.GroupBordersVisible = False
        Me.lcGrpBaseGrpNfe.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.lciCmbGrupoFiscalNfe, Me.lciTxtCodigoEan})
        Me.lcGrpBaseGrpNfe.Name = "lcGrpBaseGrpNfe"
        Me.lcGrpBaseGrpNfe.Size = New System.Drawing.Size(532, 269)
        Me.lcGrpBaseGrpNfe.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 40)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(512, 209)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciCmbGrupoFiscalNfe
        '
        Me.lciCmbGrupoFiscalNfe.Control = Me.cmbGrupoFiscalNfe
        Me.lciCmbGrupoFiscalNfe.Location = New System.Drawing.Point(0, 0)
        Me.lciCmbGrupoFiscalNfe.Name = "lciCmbGrupoFiscalNfe"
        Me.lciCmbGrupoFiscalNfe.Size = New System.Drawing.Size(255, 40)
        Me.lciCmbGrupoFiscalNfe.Text = "Grupo Fiscal Nfe"
        Me.lciCmbGrupoFiscalNfe.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbGrupoFiscalNfe.TextSize = New System.Drawing.Size(78, 13)
        '
        'lciTxtCodigoEan
        '
        Me.lciTxtCodigoEan.Control = Me.txtCodigoEan
        Me.lciTxtCodigoEan.Location = New System.Drawing.Point(255, 0)
        Me.lciTxtCodigoEan.Name = "lciTxtCodigoEan"
        Me.lciTxtCodigoEan.Size = New System.Drawing.Size(257, 40)
        Me.lciTxtCodigoEan.Text = "Código EAN"
        Me.lciTxtCodigoEan.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtCodigoEan.TextSize = New System.Drawing.Size(78, 13)
        '
        'tabEcommerce
        '
        Me.tabEcommerce.Caption = "Ecommerce"
        Me.tabEcommerce.Controls.Add(Me.lcBaseEcommerce)
        Me.tabEcommerce.ImageOptions.Image = My.Resources.Resources.telefoneContato_16
        Me.tabEcommerce.ItemShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.tabEcommerce.Name = "tabEcommerce"
        Me.tabEcommerce.Properties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.tabEcommerce.Size = New System.Drawing.Size(536, 292)
        '
        'lcBaseEcommerce
        '
        Me.lcBaseEcommerce.AllowCustomization = False
        Me.lcBaseEcommerce.Controls.Add(Me.txtEcommerceDescritivo)
        Me.lcBaseEcommerce.Controls.Add(Me.txtEcommerceDescricao)
        Me.lcBaseEcommerce.Controls.Add(Me.txtEcommercePrecoVenda)
        Me.lcBaseEcommerce.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseEcommerce.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseEcommerce.Name = "lcBaseEcommerce"
        Me.lcBaseEcommerce.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseEcommerce.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseEcommerce.Root = Me.lcgGrupoEcommerce
        Me.lcBaseEcommerce.Size = New System.Drawing.Size(536, 292)
        Me.lcBaseEcommerce.TabIndex = 0
        Me.lcBaseEcommerce.Text = "LayoutControl1"
        '
        'txtEcommerceDescritivo
        '
        Me.txtEcommerceDescritivo.Location = New System.Drawing.Point(12, 68)
        Me.txtEcommerceDescritivo.MenuManager = Me.RibbonControl1
        Me.txtEcommerceDescritivo.Name = "txtEcommerceDescritivo"
        Me.txtEcommerceDescritivo.Properties.MaxLength = 499
        Me.txtEcommerceDescritivo.Size = New System.Drawing.Size(512, 202)
        Me.txtEcommerceDescritivo.TabIndex = 6
        '
        'txtEcommerceDescricao
        '
        Me.txtEcommerceDescricao.EnterMoveNextControl = True
        Me.txtEcommerceDescricao.Location = New System.Drawing.Point(12, 28)
        Me.txtEcommerceDescricao.MenuManager = Me.RibbonControl1
        Me.txtEcommerceDescricao.Name = "txtEcommerceDescricao"
        Me.txtEcommerceDescricao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEcommerceDescricao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEcommerceDescricao.Properties.MaxLength = 99
        Me.txtEcommerceDescricao.Size = New System.Drawing.Size(348, 20)
        Me.txtEcommerceDescricao.TabIndex = 5
        '
        'txtEcommercePrecoVenda
        '
        Me.txtEcommercePrecoVenda.EnterMoveNextControl = True
        Me.txtEcommercePrecoVenda.Location = New System.Drawing.Point(364, 28)
        Me.txtEcommercePrecoVenda.MenuManager = Me.RibbonControl1
        Me.txtEcommercePrecoVenda.Name = "txtEcommercePrecoVenda"
        Me.txtEcommercePrecoVenda.Properties.Appearance.Options.UseTextOptions = True
        Me.txtEcommercePrecoVenda.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtEcommercePrecoVenda.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEcommercePrecoVenda.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEcommercePrecoVenda.Size = New System.Drawing.Size(160, 20)
        Me.txtEcommercePrecoVenda.TabIndex = 4
        '
        'lcgGrupoEcommerce
        '
        Me.lcgGrupoEcommerce.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgGrupoEcommerce.GroupBordersVisible = False
        Me.lcgGrupoEcommerce.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciPrecoVendaApp, Me.EmptySpaceItem4, Me.lciDescricaoEcommerce, Me.lciDescritivoEcommerce})
        Me.lcgGrupoEcommerce.Name = "lcgGrupoEcommerce"
        Me.lcgGrupoEcommerce.Size = New System.Drawing.Size(536, 292)
        Me.lcgGrupoEcommerce.TextVisible = False
        '
        'lciPrecoVendaApp
        '
        Me.lciPrecoVendaApp.Control = Me.txtEcommercePrecoVenda
        Me.lciPrecoVendaApp.Location = New System.Drawing.Point(352, 0)
        Me.lciPrecoVendaApp.MaxSize = New System.Drawing.Size(164, 40)
        Me.lciPrecoVendaApp.MinSize = New System.Drawing.Size(164, 40)
        Me.lciPrecoVendaApp.Name = "lciPrecoVendaApp"
        Me.lciPrecoVendaApp.Size = New System.Drawing.Size(164, 40)
        Me.lciPrecoVendaApp.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPrecoVendaApp.Text = "Preço de Venda no Ecommerce"
        Me.lciPrecoVendaApp.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPrecoVendaApp.TextSize = New System.Drawing.Size(147, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 262)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(516, 10)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciDescricaoEcommerce
        '
        Me.lciDescricaoEcommerce.Control = Me.txtEcommerceDescricao
        Me.lciDescricaoEcommerce.Location = New System.Drawing.Point(0, 0)
        Me.lciDescricaoEcommerce.MinSize = New System.Drawing.Size(189, 40)
        Me.lciDescricaoEcommerce.Name = "lciDescricaoEcommerce"
        Me.lciDescricaoEcommerce.Size = New System.Drawing.Size(352, 40)
        Me.lciDescricaoEcommerce.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDescricaoEcommerce.Text = "Descrição no Ecommerce"
        Me.lciDescricaoEcommerce.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDescricaoEcommerce.TextSize = New System.Drawing.Size(147, 13)
        '
        'lciDescritivoEcommerce
        '
        Me.lciDescritivoEcommerce.Control = Me.txtEcommerceDescritivo
        Me.lciDescritivoEcommerce.Location = New System.Drawing.Point(0, 40)
        Me.lciDescritivoEcommerce.MinSize = New System.Drawing.Size(149, 20)
        Me.lciDescritivoEcommerce.Name = "lciDescritivoEcommerce"
        Me.lciDescritivoEcommerce.Size = New System.Drawing.Size(516, 222)
        Me.lciDescritivoEcommerce.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDescritivoEcommerce.Text = "Descritivo do Ecommerce"
        Me.lciDescritivoEcommerce.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDescritivoEcommerce.TextSize = New System.Drawing.Size(147, 13)
        '
        'tabHappyHour
        '
        Me.tabHappyHour.Caption = "Happy Hour"
        Me.tabHappyHour.Controls.Add(Me.lcBaseHappyHour)
        Me.tabHappyHour.ImageOptions.Image = CType(resources.GetObject("tabHappyHour.ImageOptions.Image"), System.Drawing.Image)
        Me.tabHappyHour.ItemShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.tabHappyHour.Name = "tabHappyHour"
        Me.tabHappyHour.Properties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.tabHappyHour.Size = New System.Drawing.Size(536, 292)
        '
        'lcBaseHappyHour
        '
        Me.lcBaseHappyHour.AllowCustomization = False
        Me.lcBaseHappyHour.Controls.Add(Me.btnAdicionarHappy)
        Me.lcBaseHappyHour.Controls.Add(Me.cboHappyHour)
        Me.lcBaseHappyHour.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseHappyHour.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseHappyHour.Name = "lcBaseHappyHour"
        Me.lcBaseHappyHour.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(619, 419, 650, 400)
        Me.lcBaseHappyHour.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseHappyHour.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseHappyHour.Root = Me.LayoutControlGroup3
        Me.lcBaseHappyHour.Size = New System.Drawing.Size(536, 292)
        Me.lcBaseHappyHour.TabIndex = 0
        Me.lcBaseHappyHour.Text = "LayoutControl1"
        '
        'btnAdicionarHappy
        '
        Me.btnAdicionarHappy.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnAdicionarHappy.ImageOptions.Image = CType(resources.GetObject("btnAdicionarHappy.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAdicionarHappy.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnAdicionarHappy.Location = New System.Drawing.Point(494, 12)
        Me.btnAdicionarHappy.Name = "btnAdicionarHappy"
        Me.btnAdicionarHappy.Size = New System.Drawing.Size(30, 33)
        Me.btnAdicionarHappy.TabIndex = 5
        '
        'cboHappyHour
        '
        Me.cboHappyHour.Location = New System.Drawing.Point(12, 28)
        Me.cboHappyHour.MenuManager = Me.RibbonControl1
        Me.cboHappyHour.Name = "cboHappyHour"
        Me.cboHappyHour.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboHappyHour.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboHappyHour.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboHappyHour.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboHappyHour.Size = New System.Drawing.Size(478, 20)
        Me.cboHappyHour.TabIndex = 4
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTituloHappyHour, Me.EmptySpaceItem7, Me.lciBtnHappy})
        Me.LayoutControlGroup3.Name = "Root"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(536, 292)
        Me.LayoutControlGroup3.TextVisible = False
        '
        'lciTituloHappyHour
        '
        Me.lciTituloHappyHour.Control = Me.cboHappyHour
        Me.lciTituloHappyHour.Location = New System.Drawing.Point(0, 0)
        Me.lciTituloHappyHour.MinSize = New System.Drawing.Size(154, 24)
        Me.lciTituloHappyHour.Name = "lciTituloHappyHour"
        Me.lciTituloHappyHour.Size = New System.Drawing.Size(482, 37)
        Me.lciTituloHappyHour.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTituloHappyHour.Text = "Título Happy Hour"
        Me.lciTituloHappyHour.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTituloHappyHour.TextSize = New System.Drawing.Size(86, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 37)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(516, 235)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnHappy
        '
        Me.lciBtnHappy.Control = Me.btnAdicionarHappy
        Me.lciBtnHappy.Location = New System.Drawing.Point(482, 0)
        Me.lciBtnHappy.MaxSize = New System.Drawing.Size(34, 37)
        Me.lciBtnHappy.MinSize = New System.Drawing.Size(34, 37)
        Me.lciBtnHappy.Name = "lciBtnHappy"
        Me.lciBtnHappy.Size = New System.Drawing.Size(34, 37)
        Me.lciBtnHappy.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnHappy.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnHappy.TextVisible = False
        '
        'lcGrpBasePnlCampos
        '
        Me.lcGrpBasePnlCampos.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBasePnlCampos.GroupBordersVisible = False
        Me.lcGrpBasePnlCampos.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem5})
        Me.lcGrpBasePnlCampos.Name = "Root"
        Me.lcGrpBasePnlCampos.Size = New System.Drawing.Size(560, 574)
        Me.lcGrpBasePnlCampos.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cgrpCtrlDadosDoProduto
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 230)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(1, 230)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(540, 230)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.tabCadastroProdutos
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 230)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(540, 324)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'grpCtrlPesquisar
        '
        Me.grpCtrlPesquisar.Appearance.BackColor = System.Drawing.Color.White
        Me.grpCtrlPesquisar.Appearance.Options.UseBackColor = True
        Me.grpCtrlPesquisar.Controls.Add(Me.lcBasePerquisaProduto)
        Me.grpCtrlPesquisar.Location = New System.Drawing.Point(582, 58)
        Me.grpCtrlPesquisar.Name = "grpCtrlPesquisar"
        Me.grpCtrlPesquisar.Size = New System.Drawing.Size(411, 70)
        Me.grpCtrlPesquisar.TabIndex = 60
        Me.grpCtrlPesquisar.Text = "Buscar Produto"
        '
        'lcBasePerquisaProduto
        '
        Me.lcBasePerquisaProduto.AllowCustomization = False
        Me.lcBasePerquisaProduto.Controls.Add(Me.btnBuscarProduto)
        Me.lcBasePerquisaProduto.Controls.Add(Me.txtdDescricaoPesquisa)
        Me.lcBasePerquisaProduto.Controls.Add(Me.cmbCriterioPesquisa)
        Me.lcBasePerquisaProduto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBasePerquisaProduto.Location = New System.Drawing.Point(2, 21)
        Me.lcBasePerquisaProduto.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBasePerquisaProduto.MaximumSize = New System.Drawing.Size(0, 60)
        Me.lcBasePerquisaProduto.MinimumSize = New System.Drawing.Size(0, 60)
        Me.lcBasePerquisaProduto.Name = "lcBasePerquisaProduto"
        Me.lcBasePerquisaProduto.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1046, 0, 650, 400)
        Me.lcBasePerquisaProduto.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBasePerquisaProduto.Root = Me.lcGrpBasePesquisaProduto
        Me.lcBasePerquisaProduto.Size = New System.Drawing.Size(407, 60)
        Me.lcBasePerquisaProduto.TabIndex = 0
        Me.lcBasePerquisaProduto.Text = "LayoutControl2"
        '
        'btnBuscarProduto
        '
        Me.btnBuscarProduto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnBuscarProduto.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnBuscarProduto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBuscarProduto.ImageOptions.Image = CType(resources.GetObject("btnBuscarProduto.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBuscarProduto.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnBuscarProduto.Location = New System.Drawing.Point(362, 0)
        Me.btnBuscarProduto.Name = "btnBuscarProduto"
        Me.btnBuscarProduto.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnBuscarProduto.Size = New System.Drawing.Size(45, 40)
        Me.btnBuscarProduto.TabIndex = 3
        '
        'txtdDescricaoPesquisa
        '
        Me.txtdDescricaoPesquisa.Location = New System.Drawing.Point(126, 18)
        Me.txtdDescricaoPesquisa.MenuManager = Me.RibbonControl1
        Me.txtdDescricaoPesquisa.Name = "txtdDescricaoPesquisa"
        Me.txtdDescricaoPesquisa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtdDescricaoPesquisa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtdDescricaoPesquisa.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtdDescricaoPesquisa.Size = New System.Drawing.Size(234, 20)
        Me.txtdDescricaoPesquisa.TabIndex = 62
        '
        'cmbCriterioPesquisa
        '
        Me.cmbCriterioPesquisa.EnterMoveNextControl = True
        Me.cmbCriterioPesquisa.Location = New System.Drawing.Point(2, 18)
        Me.cmbCriterioPesquisa.MenuManager = Me.RibbonControl1
        Me.cmbCriterioPesquisa.Name = "cmbCriterioPesquisa"
        Me.cmbCriterioPesquisa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbCriterioPesquisa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCriterioPesquisa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCriterioPesquisa.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCriterioPesquisa.Size = New System.Drawing.Size(120, 20)
        Me.cmbCriterioPesquisa.TabIndex = 61
        '
        'lcGrpBasePesquisaProduto
        '
        Me.lcGrpBasePesquisaProduto.GroupBordersVisible = False
        Me.lcGrpBasePesquisaProduto.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCmbCriterioPesquisa, Me.lciTxtDescricaoBusca, Me.lciBtnBuscarProduto})
        Me.lcGrpBasePesquisaProduto.Name = "Root"
        Me.lcGrpBasePesquisaProduto.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcGrpBasePesquisaProduto.Size = New System.Drawing.Size(407, 60)
        Me.lcGrpBasePesquisaProduto.TextVisible = False
        '
        'lciCmbCriterioPesquisa
        '
        Me.lciCmbCriterioPesquisa.Control = Me.cmbCriterioPesquisa
        Me.lciCmbCriterioPesquisa.Location = New System.Drawing.Point(0, 0)
        Me.lciCmbCriterioPesquisa.MaxSize = New System.Drawing.Size(124, 60)
        Me.lciCmbCriterioPesquisa.MinSize = New System.Drawing.Size(124, 60)
        Me.lciCmbCriterioPesquisa.Name = "lciCmbCriterioPesquisa"
        Me.lciCmbCriterioPesquisa.Size = New System.Drawing.Size(124, 60)
        Me.lciCmbCriterioPesquisa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbCriterioPesquisa.Text = "Filtro da Busca"
        Me.lciCmbCriterioPesquisa.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbCriterioPesquisa.TextSize = New System.Drawing.Size(81, 13)
        '
        'lciTxtDescricaoBusca
        '
        Me.lciTxtDescricaoBusca.Control = Me.txtdDescricaoPesquisa
        Me.lciTxtDescricaoBusca.Location = New System.Drawing.Point(124, 0)
        Me.lciTxtDescricaoBusca.MaxSize = New System.Drawing.Size(0, 60)
        Me.lciTxtDescricaoBusca.MinSize = New System.Drawing.Size(70, 40)
        Me.lciTxtDescricaoBusca.Name = "lciTxtDescricaoBusca"
        Me.lciTxtDescricaoBusca.Size = New System.Drawing.Size(238, 60)
        Me.lciTxtDescricaoBusca.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtDescricaoBusca.Text = "Critério da Busca"
        Me.lciTxtDescricaoBusca.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtDescricaoBusca.TextSize = New System.Drawing.Size(81, 13)
        '
        'lciBtnBuscarProduto
        '
        Me.lciBtnBuscarProduto.Control = Me.btnBuscarProduto
        Me.lciBtnBuscarProduto.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciBtnBuscarProduto.Location = New System.Drawing.Point(362, 0)
        Me.lciBtnBuscarProduto.MaxSize = New System.Drawing.Size(45, 40)
        Me.lciBtnBuscarProduto.MinSize = New System.Drawing.Size(45, 40)
        Me.lciBtnBuscarProduto.Name = "lciBtnBuscarProduto"
        Me.lciBtnBuscarProduto.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnBuscarProduto.Size = New System.Drawing.Size(45, 60)
        Me.lciBtnBuscarProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnBuscarProduto.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnBuscarProduto.TextVisible = False
        '
        'lblDescricao
        '
        Me.lblDescricao.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricao.Appearance.Options.UseFont = True
        Me.lblDescricao.Appearance.Options.UseTextOptions = True
        Me.lblDescricao.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblDescricao.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblDescricao.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblDescricao.Location = New System.Drawing.Point(582, 14)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Size = New System.Drawing.Size(411, 40)
        Me.lblDescricao.TabIndex = 8
        Me.lblDescricao.Text = "Descrição do produto"
        Me.lblDescricao.UseMnemonic = False
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(582, 132)
        Me.grdControlProdutos.MainView = Me.grdViewProdutos
        Me.grdControlProdutos.MenuManager = Me.RibbonControl1
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(411, 460)
        Me.grdControlProdutos.TabIndex = 63
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutos})
        '
        'grdViewProdutos
        '
        Me.grdViewProdutos.GridControl = Me.grdControlProdutos
        Me.grdViewProdutos.Name = "grdViewProdutos"
        '
        'lcGrpBase
        '
        Me.lcGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBase.GroupBordersVisible = False
        Me.lcGrpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup2})
        Me.lcGrpBase.Name = "Root"
        Me.lcGrpBase.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.lcGrpBase.Size = New System.Drawing.Size(1008, 606)
        Me.lcGrpBase.TextVisible = False
        '
        'TabbedControlGroup2
        '
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup2.SelectedTabPageIndex = 0
        Me.TabbedControlGroup2.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(998, 596)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.lciLblDescricao, Me.EmptySpaceItem3, Me.lciGrpCtrlPesquisaProduto, Me.lciGrdProdutos})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(984, 582)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.pnlCampos
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(5, 5)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(568, 582)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'lciLblDescricao
        '
        Me.lciLblDescricao.Control = Me.lblDescricao
        Me.lciLblDescricao.Location = New System.Drawing.Point(568, 0)
        Me.lciLblDescricao.MinSize = New System.Drawing.Size(17, 20)
        Me.lciLblDescricao.Name = "lciLblDescricao"
        Me.lciLblDescricao.Size = New System.Drawing.Size(415, 44)
        Me.lciLblDescricao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLblDescricao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblDescricao.TextVisible = False
        Me.lciLblDescricao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(983, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(1, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(1, 1)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(1, 582)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciGrpCtrlPesquisaProduto
        '
        Me.lciGrpCtrlPesquisaProduto.Control = Me.grpCtrlPesquisar
        Me.lciGrpCtrlPesquisaProduto.Location = New System.Drawing.Point(568, 44)
        Me.lciGrpCtrlPesquisaProduto.MaxSize = New System.Drawing.Size(0, 74)
        Me.lciGrpCtrlPesquisaProduto.MinSize = New System.Drawing.Size(246, 74)
        Me.lciGrpCtrlPesquisaProduto.Name = "lciGrpCtrlPesquisaProduto"
        Me.lciGrpCtrlPesquisaProduto.Size = New System.Drawing.Size(415, 74)
        Me.lciGrpCtrlPesquisaProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrpCtrlPesquisaProduto.Text = "Pesquisar produto"
        Me.lciGrpCtrlPesquisaProduto.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrpCtrlPesquisaProduto.TextVisible = False
        '
        'lciGrdProdutos
        '
        Me.lciGrdProdutos.Control = Me.grdControlProdutos
        Me.lciGrdProdutos.Location = New System.Drawing.Point(568, 118)
        Me.lciGrdProdutos.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGrdProdutos.Name = "lciGrdProdutos"
        Me.lciGrdProdutos.Size = New System.Drawing.Size(415, 464)
        Me.lciGrdProdutos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrdProdutos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrdProdutos.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(411, 149)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup1
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(102, 70)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(78, 24)
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'frm_cadastro_produto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font

    End Sub

End Class
