Partial Class frm_clientes_cadastro_novo
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_clientes_cadastro_novo))
        Me.lciTxtReferenciaEnderecosAdiconais.TextSize = New System.Drawing.Size(79, 13)
        Me.lciTxtComplementoEnderecosAdicionais.Control = Me.txtComplementosEnderecosAdiconais
        Me.lciTxtComplementoEnderecosAdicionais.Location = New System.Drawing.Point(719, 0)
        Me.lciTxtComplementoEnderecosAdicionais.MaxSize = New System.Drawing.Size(0, 43)
        Me.lciTxtComplementoEnderecosAdicionais.MinSize = New System.Drawing.Size(1, 43)
        Me.lciTxtComplementoEnderecosAdicionais.Name = "lciTxtComplementoEnderecosAdicionais"
        Me.lciTxtComplementoEnderecosAdicionais.Size = New System.Drawing.Size(223, 43)
        Me.lciTxtComplementoEnderecosAdicionais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtComplementoEnderecosAdicionais.Text = "Complemento"
        Me.lciTxtComplementoEnderecosAdicionais.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtComplementoEnderecosAdicionais.TextSize = New System.Drawing.Size(79, 13)
        Me.lciTxtCidadeEnderecosAdicionais.Control = Me.txtCidadeEnderecosAdicionais
        Me.lciTxtCidadeEnderecosAdicionais.Location = New System.Drawing.Point(188, 43)
        Me.lciTxtCidadeEnderecosAdicionais.MaxSize = New System.Drawing.Size(0, 43)
        Me.lciTxtCidadeEnderecosAdicionais.MinSize = New System.Drawing.Size(234, 43)
        Me.lciTxtCidadeEnderecosAdicionais.Name = "lciTxtCidadeEnderecosAdicionais"
        Me.lciTxtCidadeEnderecosAdicionais.Size = New System.Drawing.Size(240, 43)
        Me.lciTxtCidadeEnderecosAdicionais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtCidadeEnderecosAdicionais.Text = "Cidade"
        Me.lciTxtCidadeEnderecosAdicionais.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtCidadeEnderecosAdicionais.TextSize = New System.Drawing.Size(79, 13)
        Me.lciCmbRegiaoEnderecosAdicionais.Control = Me.cmbRegiaoEnderecosAdicionais
        Me.lciCmbRegiaoEnderecosAdicionais.Location = New System.Drawing.Point(428, 43)
        Me.lciCmbRegiaoEnderecosAdicionais.MaxSize = New System.Drawing.Size(129, 43)
        Me.lciCmbRegiaoEnderecosAdicionais.MinSize = New System.Drawing.Size(129, 43)
        Me.lciCmbRegiaoEnderecosAdicionais.Name = "lciCmbRegiaoEnderecosAdicionais"
        Me.lciCmbRegiaoEnderecosAdicionais.Size = New System.Drawing.Size(129, 43)
        Me.lciCmbRegiaoEnderecosAdicionais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbRegiaoEnderecosAdicionais.Text = "Região"
        Me.lciCmbRegiaoEnderecosAdicionais.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbRegiaoEnderecosAdicionais.TextSize = New System.Drawing.Size(79, 13)
        Me.lciCmbRegiaoEnderecosAdicionais.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.lciTxtCodigoMunicipioEnderecosAdicionais.Control = Me.txtCodigoMunicipioEnderecosAdicionais
        Me.lciTxtCodigoMunicipioEnderecosAdicionais.Location = New System.Drawing.Point(557, 43)
        Me.lciTxtCodigoMunicipioEnderecosAdicionais.MaxSize = New System.Drawing.Size(0, 43)
        Me.lciTxtCodigoMunicipioEnderecosAdicionais.MinSize = New System.Drawing.Size(83, 43)
        Me.lciTxtCodigoMunicipioEnderecosAdicionais.Name = "lciTxtCodigoMunicipioEnderecosAdicionais"
        Me.lciTxtCodigoMunicipioEnderecosAdicionais.Size = New System.Drawing.Size(90, 43)
        Me.lciTxtCodigoMunicipioEnderecosAdicionais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtCodigoMunicipioEnderecosAdicionais.Text = "Código Município"
        Me.lciTxtCodigoMunicipioEnderecosAdicionais.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtCodigoMunicipioEnderecosAdicionais.TextSize = New System.Drawing.Size(79, 13)
        Me.lciCmbEstadoEnderecosAdicionais.Control = Me.cmbEstadoEnderecosAdicionais
        Me.lciCmbEstadoEnderecosAdicionais.Location = New System.Drawing.Point(647, 43)
        Me.lciCmbEstadoEnderecosAdicionais.MaxSize = New System.Drawing.Size(83, 43)
        Me.lciCmbEstadoEnderecosAdicionais.MinSize = New System.Drawing.Size(83, 43)
        Me.lciCmbEstadoEnderecosAdicionais.Name = "lciCmbEstadoEnderecosAdicionais"
        Me.lciCmbEstadoEnderecosAdicionais.Size = New System.Drawing.Size(83, 43)
        Me.lciCmbEstadoEnderecosAdicionais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbEstadoEnderecosAdicionais.Text = "Estado"
        Me.lciCmbEstadoEnderecosAdicionais.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbEstadoEnderecosAdicionais.TextSize = New System.Drawing.Size(79, 13)
        Me.lciBtnLimparCamposEnderecosAdiconais.Control = Me.btnLimparCamposEnderecosAdicionais
        Me.lciBtnLimparCamposEnderecosAdiconais.Location = New System.Drawing.Point(898, 43)
        Me.lciBtnLimparCamposEnderecosAdiconais.MaxSize = New System.Drawing.Size(44, 44)
        Me.lciBtnLimparCamposEnderecosAdiconais.MinSize = New System.Drawing.Size(44, 22)
        Me.lciBtnLimparCamposEnderecosAdiconais.Name = "lciBtnLimparCamposEnderecosAdiconais"
        Me.lciBtnLimparCamposEnderecosAdiconais.Size = New System.Drawing.Size(44, 43)
        Me.lciBtnLimparCamposEnderecosAdiconais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnLimparCamposEnderecosAdiconais.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnLimparCamposEnderecosAdiconais.TextVisible = False
        Me.lciTxtCodigoEnderecosAdicionais.Control = Me.txtCodigoEnderecosAdicionais
        Me.lciTxtCodigoEnderecosAdicionais.Location = New System.Drawing.Point(0, 0)
        Me.lciTxtCodigoEnderecosAdicionais.MaxSize = New System.Drawing.Size(48, 43)
        Me.lciTxtCodigoEnderecosAdicionais.MinSize = New System.Drawing.Size(48, 43)
        Me.lciTxtCodigoEnderecosAdicionais.Name = "lciTxtCodigoEnderecosAdicionais"
        Me.lciTxtCodigoEnderecosAdicionais.Size = New System.Drawing.Size(48, 43)
        Me.lciTxtCodigoEnderecosAdicionais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtCodigoEnderecosAdicionais.Text = "Código"
        Me.lciTxtCodigoEnderecosAdicionais.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtCodigoEnderecosAdicionais.TextSize = New System.Drawing.Size(79, 13)
        Me.lciChkAtivoEnderecosAdicionais.Control = Me.chkEnderecoAtivoAdicional
        Me.lciChkAtivoEnderecosAdicionais.Location = New System.Drawing.Point(794, 43)
        Me.lciChkAtivoEnderecosAdicionais.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciChkAtivoEnderecosAdicionais.MinSize = New System.Drawing.Size(104, 39)
        Me.lciChkAtivoEnderecosAdicionais.Name = "lciChkAtivoEnderecosAdicionais"
        Me.lciChkAtivoEnderecosAdicionais.Size = New System.Drawing.Size(104, 43)
        Me.lciChkAtivoEnderecosAdicionais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkAtivoEnderecosAdicionais.Text = " "
        Me.lciChkAtivoEnderecosAdicionais.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciChkAtivoEnderecosAdicionais.TextSize = New System.Drawing.Size(79, 13)
        Me.lciTxtTaxaEnderecosAdiconais.Control = Me.txtTaxaEnderecosAdicionais
        Me.lciTxtTaxaEnderecosAdiconais.Location = New System.Drawing.Point(730, 43)
        Me.lciTxtTaxaEnderecosAdiconais.MaxSize = New System.Drawing.Size(64, 43)
        Me.lciTxtTaxaEnderecosAdiconais.MinSize = New System.Drawing.Size(64, 43)
        Me.lciTxtTaxaEnderecosAdiconais.Name = "lciTxtTaxaEnderecosAdiconais"
        Me.lciTxtTaxaEnderecosAdiconais.Size = New System.Drawing.Size(64, 43)
        Me.lciTxtTaxaEnderecosAdiconais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtTaxaEnderecosAdiconais.Text = "Valor taxa"
        Me.lciTxtTaxaEnderecosAdiconais.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtTaxaEnderecosAdiconais.TextSize = New System.Drawing.Size(79, 13)
        Me.lciTxtEnderecosAdicionais.Control = Me.txtEnderecosAdicionais
        Me.lciTxtEnderecosAdicionais.Location = New System.Drawing.Point(182, 0)
        Me.lciTxtEnderecosAdicionais.MaxSize = New System.Drawing.Size(0, 43)
        Me.lciTxtEnderecosAdicionais.MinSize = New System.Drawing.Size(1, 43)
        Me.lciTxtEnderecosAdicionais.Name = "lciTxtEnderecosAdicionais"
        Me.lciTxtEnderecosAdicionais.Size = New System.Drawing.Size(324, 43)
        Me.lciTxtEnderecosAdicionais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtEnderecosAdicionais.Text = "Endereço"
        Me.lciTxtEnderecosAdicionais.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtEnderecosAdicionais.TextSize = New System.Drawing.Size(79, 13)
        Me.lcGrpBaseTabEnderecosAdicionais.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseTabEnderecosAdicionais.GroupBordersVisible = False
        Me.lcGrpBaseTabEnderecosAdicionais.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGrpCtrlEnderecosAdicionais, Me.lciGrdEnderecosAdicionais})
        Me.lcGrpBaseTabEnderecosAdicionais.Name = "lcGrpBaseTabEnderecosAdicionais"
        Me.lcGrpBaseTabEnderecosAdicionais.Size = New System.Drawing.Size(980, 298)
        Me.lcGrpBaseTabEnderecosAdicionais.TextVisible = False
        Me.lciGrpCtrlEnderecosAdicionais.Control = Me.grpCtrlEnderecosAdicionais
        Me.lciGrpCtrlEnderecosAdicionais.Location = New System.Drawing.Point(0, 0)
        Me.lciGrpCtrlEnderecosAdicionais.Name = "lciGrpCtrlEnderecosAdicionais"
        Me.lciGrpCtrlEnderecosAdicionais.Size = New System.Drawing.Size(960, 123)
        Me.lciGrpCtrlEnderecosAdicionais.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrpCtrlEnderecosAdicionais.TextVisible = False
        Me.lciGrdEnderecosAdicionais.Control = Me.grdControlEnderecosAdicionais
        Me.lciGrdEnderecosAdicionais.Location = New System.Drawing.Point(0, 123)
        Me.lciGrdEnderecosAdicionais.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGrdEnderecosAdicionais.Name = "lciGrdEnderecosAdicionais"
        Me.lciGrdEnderecosAdicionais.Size = New System.Drawing.Size(960, 155)
        Me.lciGrdEnderecosAdicionais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrdEnderecosAdicionais.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrdEnderecosAdicionais.TextVisible = False
        Me.tabGruposPenduras.Controls.Add(Me.lcBaseGrupoPenduras)
        Me.tabGruposPenduras.Name = "tabGruposPenduras"
        Me.tabGruposPenduras.PageVisible = False
        Me.tabGruposPenduras.Size = New System.Drawing.Size(980, 298)
        Me.tabGruposPenduras.Text = "Grupo de Penduras"
        '
        'lcBaseGrupoPenduras
        '
        Me.lcBaseGrupoPenduras.AllowCustomization = False
        Me.lcBaseGrupoPenduras.Controls.Add(Me.grdControlGrupoPendura)
        Me.lcBaseGrupoPenduras.Controls.Add(Me.btnGravarGrupoPendura)
        Me.lcBaseGrupoPenduras.Controls.Add(Me.txtLimiteGrupoPendura)
        Me.lcBaseGrupoPenduras.Controls.Add(Me.txtGrupoPendura)
        Me.lcBaseGrupoPenduras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseGrupoPenduras.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseGrupoPenduras.Name = "lcBaseGrupoPenduras"
        Me.lcBaseGrupoPenduras.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1047, 148, 650, 400))
        Me.lcBaseGrupoPenduras.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseGrupoPenduras.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseGrupoPenduras.Root = Me.lcgGrupoPenduras
        Me.lcBaseGrupoPenduras.Size = New System.Drawing.Size(980, 298)
        Me.lcBaseGrupoPenduras.TabIndex = 0
        Me.lcBaseGrupoPenduras.Text = "LayoutControl2"
        '
        'grdControlGrupoPendura
        '
        Me.grdControlGrupoPendura.Location = New System.Drawing.Point(12, 56)
        Me.grdControlGrupoPendura.MainView = Me.grdViewGrupoPendura
        Me.grdControlGrupoPendura.MenuManager = Me.RibbonControl1
        Me.grdControlGrupoPendura.Name = "grdControlGrupoPendura"
        Me.grdControlGrupoPendura.Size = New System.Drawing.Size(956, 230)
        Me.grdControlGrupoPendura.TabIndex = 7
        Me.grdControlGrupoPendura.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewGrupoPendura})
        '
        'grdViewGrupoPendura
        '
        Me.grdViewGrupoPendura.GridControl = Me.grdControlGrupoPendura
        Me.grdViewGrupoPendura.Name = "grdViewGrupoPendura"
        '
        'btnGravarGrupoPendura
        '
        Me.btnGravarGrupoPendura.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnGravarGrupoPendura.ImageOptions.Image = CType(resources.GetObject("btnGravarGrupoPendura.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGravarGrupoPendura.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnGravarGrupoPendura.Location = New System.Drawing.Point(918, 12)
        Me.btnGravarGrupoPendura.Name = "btnGravarGrupoPendura"
        Me.btnGravarGrupoPendura.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnGravarGrupoPendura.Size = New System.Drawing.Size(50, 40)
        Me.btnGravarGrupoPendura.TabIndex = 6
        '
        'txtLimiteGrupoPendura
        '
        Me.txtLimiteGrupoPendura.Location = New System.Drawing.Point(724, 28)
        Me.txtLimiteGrupoPendura.MenuManager = Me.RibbonControl1
        Me.txtLimiteGrupoPendura.Name = "txtLimiteGrupoPendura"
        Me.txtLimiteGrupoPendura.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimiteGrupoPendura.Properties.Appearance.Options.UseFont = True
        Me.txtLimiteGrupoPendura.Properties.Appearance.Options.UseTextOptions = True
        Me.txtLimiteGrupoPendura.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtLimiteGrupoPendura.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLimiteGrupoPendura.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtLimiteGrupoPendura.Size = New System.Drawing.Size(190, 20)
        Me.txtLimiteGrupoPendura.TabIndex = 5
        '
        'txtGrupoPendura
        '
        Me.txtGrupoPendura.EnterMoveNextControl = True
        Me.txtGrupoPendura.Location = New System.Drawing.Point(12, 28)
        Me.txtGrupoPendura.MenuManager = Me.RibbonControl1
        Me.txtGrupoPendura.Name = "txtGrupoPendura"
        Me.txtGrupoPendura.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrupoPendura.Properties.Appearance.Options.UseFont = True
        Me.txtGrupoPendura.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGrupoPendura.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGrupoPendura.Size = New System.Drawing.Size(708, 20)
        Me.txtGrupoPendura.TabIndex = 4
        '
        'lcgGrupoPenduras
        '
        Me.lcgGrupoPenduras.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgGrupoPenduras.GroupBordersVisible = False
        Me.lcgGrupoPenduras.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.lciBtnGravarGrupoPendura, Me.LayoutControlItem3})
        Me.lcgGrupoPenduras.Name = "Root"
        Me.lcgGrupoPenduras.Size = New System.Drawing.Size(980, 298)
        Me.lcgGrupoPenduras.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.txtGrupoPendura
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(154, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(712, 44)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Descrição do Grupo"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(170, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.txtLimiteGrupoPendura
        Me.LayoutControlItem2.Location = New System.Drawing.Point(712, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(194, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(194, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(194, 44)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Limite do Grupo Obs(0 = sem limite)"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(170, 13)
        '
        'lciBtnGravarGrupoPendura
        '
        Me.lciBtnGravarGrupoPendura.Control = Me.btnGravarGrupoPendura
        Me.lciBtnGravarGrupoPendura.Location = New System.Drawing.Point(906, 0)
        Me.lciBtnGravarGrupoPendura.MaxSize = New System.Drawing.Size(54, 0)
        Me.lciBtnGravarGrupoPendura.MinSize = New System.Drawing.Size(54, 44)
        Me.lciBtnGravarGrupoPendura.Name = "lciBtnGravarGrupoPendura"
        Me.lciBtnGravarGrupoPendura.Size = New System.Drawing.Size(54, 44)
        Me.lciBtnGravarGrupoPendura.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnGravarGrupoPendura.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnGravarGrupoPendura.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.grdControlGrupoPendura
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 44)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(960, 234)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'tabLimitePendura
        '
        Me.tabLimitePendura.Controls.Add(Me.lcBaseLimitePendura)
        Me.tabLimitePendura.Name = "tabLimitePendura"
        Me.tabLimitePendura.Size = New System.Drawing.Size(980, 298)
        Me.tabLimitePendura.Text = "Limite de Pendura"
        '
        'lcBaseLimitePendura
        '
        Me.lcBaseLimitePendura.AllowCustomization = False
        Me.lcBaseLimitePendura.Controls.Add(Me.lblLimitePendura)
        Me.lcBaseLimitePendura.Controls.Add(Me.cboGruposPenduras)
        Me.lcBaseLimitePendura.Controls.Add(Me.btnProcuraEmpresa)
        Me.lcBaseLimitePendura.Controls.Add(Me.lblFantasiaEmpresa)
        Me.lcBaseLimitePendura.Controls.Add(Me.txtCodigoEmpresa)
        Me.lcBaseLimitePendura.Controls.Add(Me.txtLimitePessoal)
        Me.lcBaseLimitePendura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseLimitePendura.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseLimitePendura.Name = "lcBaseLimitePendura"
        Me.lcBaseLimitePendura.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1047, 148, 650, 400))
        Me.lcBaseLimitePendura.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseLimitePendura.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseLimitePendura.Root = Me.lcgLimitePendura
        Me.lcBaseLimitePendura.Size = New System.Drawing.Size(980, 298)
        Me.lcBaseLimitePendura.TabIndex = 0
        Me.lcBaseLimitePendura.Text = "LayoutControl2"
        '
        'lblLimitePendura
        '
        Me.lblLimitePendura.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimitePendura.Appearance.Options.UseFont = True
        Me.lblLimitePendura.Appearance.Options.UseTextOptions = True
        Me.lblLimitePendura.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblLimitePendura.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblLimitePendura.Location = New System.Drawing.Point(806, 106)
        Me.lblLimitePendura.Name = "lblLimitePendura"
        Me.lblLimitePendura.Size = New System.Drawing.Size(150, 25)
        Me.lblLimitePendura.TabIndex = 9
        Me.lblLimitePendura.Text = "0,00"
        '
        'cboGruposPenduras
        '
        Me.cboGruposPenduras.Location = New System.Drawing.Point(433, 106)
        Me.cboGruposPenduras.MenuManager = Me.RibbonControl1
        Me.cboGruposPenduras.Name = "cboGruposPenduras"
        Me.cboGruposPenduras.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGruposPenduras.Properties.Appearance.Options.UseFont = True
        Me.cboGruposPenduras.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboGruposPenduras.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboGruposPenduras.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboGruposPenduras.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboGruposPenduras.Size = New System.Drawing.Size(369, 22)
        Me.cboGruposPenduras.TabIndex = 8
        '
        'btnProcuraEmpresa
        '
        Me.btnProcuraEmpresa.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnProcuraEmpresa.ImageOptions.Image = CType(resources.GetObject("btnProcuraEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.btnProcuraEmpresa.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnProcuraEmpresa.Location = New System.Drawing.Point(125, 90)
        Me.btnProcuraEmpresa.Name = "btnProcuraEmpresa"
        Me.btnProcuraEmpresa.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnProcuraEmpresa.Size = New System.Drawing.Size(40, 41)
        Me.btnProcuraEmpresa.TabIndex = 7
        '
        'lblFantasiaEmpresa
        '
        Me.lblFantasiaEmpresa.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblFantasiaEmpresa.Location = New System.Drawing.Point(169, 106)
        Me.lblFantasiaEmpresa.Name = "lblFantasiaEmpresa"
        Me.lblFantasiaEmpresa.Size = New System.Drawing.Size(260, 25)
        Me.lblFantasiaEmpresa.TabIndex = 6
        '
        'txtCodigoEmpresa
        '
        Me.txtCodigoEmpresa.EnterMoveNextControl = True
        Me.txtCodigoEmpresa.Location = New System.Drawing.Point(24, 106)
        Me.txtCodigoEmpresa.MenuManager = Me.RibbonControl1
        Me.txtCodigoEmpresa.Name = "txtCodigoEmpresa"
        Me.txtCodigoEmpresa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoEmpresa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoEmpresa.Size = New System.Drawing.Size(97, 20)
        Me.txtCodigoEmpresa.TabIndex = 5
        '
        'txtLimitePessoal
        '
        Me.txtLimitePessoal.Location = New System.Drawing.Point(12, 28)
        Me.txtLimitePessoal.MenuManager = Me.RibbonControl1
        Me.txtLimitePessoal.Name = "txtLimitePessoal"
        Me.txtLimitePessoal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimitePessoal.Properties.Appearance.Options.UseFont = True
        Me.txtLimitePessoal.Properties.Appearance.Options.UseTextOptions = True
        Me.txtLimitePessoal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtLimitePessoal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLimitePessoal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtLimitePessoal.Size = New System.Drawing.Size(250, 22)
        Me.txtLimitePessoal.TabIndex = 4
        '
        'lcgLimitePendura
        '
        Me.lcgLimitePendura.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgLimitePendura.GroupBordersVisible = False
        Me.lcgLimitePendura.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciLimitePessoal, Me.EmptySpaceItem3, Me.lcgGrupoPenduraEmpresa})
        Me.lcgLimitePendura.Name = "Root"
        Me.lcgLimitePendura.Size = New System.Drawing.Size(980, 298)
        Me.lcgLimitePendura.TextVisible = False
        '
        'lciLimitePessoal
        '
        Me.lciLimitePessoal.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciLimitePessoal.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lciLimitePessoal.AppearanceItemCaption.Options.UseFont = True
        Me.lciLimitePessoal.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciLimitePessoal.Control = Me.txtLimitePessoal
        Me.lciLimitePessoal.Location = New System.Drawing.Point(0, 0)
        Me.lciLimitePessoal.MaxSize = New System.Drawing.Size(254, 0)
        Me.lciLimitePessoal.MinSize = New System.Drawing.Size(154, 24)
        Me.lciLimitePessoal.Name = "lciLimitePessoal"
        Me.lciLimitePessoal.Size = New System.Drawing.Size(960, 47)
        Me.lciLimitePessoal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLimitePessoal.Text = "Limite Pessoal (Caso informado o grupo de pendura este limite será ignorado! )"
        Me.lciLimitePessoal.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciLimitePessoal.TextSize = New System.Drawing.Size(445, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 135)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(960, 143)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgGrupoPenduraEmpresa
        '
        Me.lcgGrupoPenduraEmpresa.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnProcuraClientePendura, Me.lciCodigoEmpresa, Me.LayoutControlItem7, Me.lciGrupoPendura, Me.lciLimiteGrupoPendura})
        Me.lcgGrupoPenduraEmpresa.Location = New System.Drawing.Point(0, 47)
        Me.lcgGrupoPenduraEmpresa.Name = "lcgGrupoPenduraEmpresa"
        Me.lcgGrupoPenduraEmpresa.Size = New System.Drawing.Size(960, 88)
        Me.lcgGrupoPenduraEmpresa.Text = "Grupo Empresa"
        '
        'lciBtnProcuraClientePendura
        '
        Me.lciBtnProcuraClientePendura.Control = Me.btnProcuraEmpresa
        Me.lciBtnProcuraClientePendura.Location = New System.Drawing.Point(101, 0)
        Me.lciBtnProcuraClientePendura.MaxSize = New System.Drawing.Size(44, 0)
        Me.lciBtnProcuraClientePendura.MinSize = New System.Drawing.Size(44, 26)
        Me.lciBtnProcuraClientePendura.Name = "lciBtnProcuraClientePendura"
        Me.lciBtnProcuraClientePendura.Size = New System.Drawing.Size(44, 45)
        Me.lciBtnProcuraClientePendura.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnProcuraClientePendura.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnProcuraClientePendura.TextVisible = False
        '
        'lciCodigoEmpresa
        '
        Me.lciCodigoEmpresa.Control = Me.txtCodigoEmpresa
        Me.lciCodigoEmpresa.Location = New System.Drawing.Point(0, 0)
        Me.lciCodigoEmpresa.MaxSize = New System.Drawing.Size(104, 0)
        Me.lciCodigoEmpresa.MinSize = New System.Drawing.Size(1, 45)
        Me.lciCodigoEmpresa.Name = "lciCodigoEmpresa"
        Me.lciCodigoEmpresa.Size = New System.Drawing.Size(101, 45)
        Me.lciCodigoEmpresa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCodigoEmpresa.Text = "Código da Empresa"
        Me.lciCodigoEmpresa.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCodigoEmpresa.TextSize = New System.Drawing.Size(445, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.lblFantasiaEmpresa
        Me.LayoutControlItem7.Location = New System.Drawing.Point(145, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(264, 0)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(264, 17)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(264, 45)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Nome Fantasia"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(445, 13)
        '
        'lciGrupoPendura
        '
        Me.lciGrupoPendura.Control = Me.cboGruposPenduras
        Me.lciGrupoPendura.Location = New System.Drawing.Point(409, 0)
        Me.lciGrupoPendura.MinSize = New System.Drawing.Size(154, 24)
        Me.lciGrupoPendura.Name = "lciGrupoPendura"
        Me.lciGrupoPendura.Size = New System.Drawing.Size(373, 45)
        Me.lciGrupoPendura.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrupoPendura.Text = "Grupo de Pendura"
        Me.lciGrupoPendura.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrupoPendura.TextSize = New System.Drawing.Size(445, 13)
        '
        'lciLimiteGrupoPendura
        '
        Me.lciLimiteGrupoPendura.Control = Me.lblLimitePendura
        Me.lciLimiteGrupoPendura.Location = New System.Drawing.Point(782, 0)
        Me.lciLimiteGrupoPendura.MaxSize = New System.Drawing.Size(154, 0)
        Me.lciLimiteGrupoPendura.MinSize = New System.Drawing.Size(154, 17)
        Me.lciLimiteGrupoPendura.Name = "lciLimiteGrupoPendura"
        Me.lciLimiteGrupoPendura.Size = New System.Drawing.Size(154, 45)
        Me.lciLimiteGrupoPendura.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLimiteGrupoPendura.Text = "Limite do Grupo"
        Me.lciLimiteGrupoPendura.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciLimiteGrupoPendura.TextSize = New System.Drawing.Size(445, 13)
        '
        'lcGrpBase
        '
        Me.lcGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBase.GroupBordersVisible = False
        Me.lcGrpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.lcGrpBase.Name = "Root"
        Me.lcGrpBase.Padding = New DevExpress.XtraLayout.Utils.Padding(6, 6, 6, 6)
        Me.lcGrpBase.Size = New System.Drawing.Size(1008, 627)
        Me.lcGrpBase.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup1
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(996, 615)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTeclado, Me.lciTabPnlCadastroClientes})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(990, 609)
        '
        'lciTeclado
        '
        Me.lciTeclado.Control = Me.tecladoAlfaNumerico
        Me.lciTeclado.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciTeclado.Location = New System.Drawing.Point(0, 330)
        Me.lciTeclado.MaxSize = New System.Drawing.Size(808, 242)
        Me.lciTeclado.MinSize = New System.Drawing.Size(808, 242)
        Me.lciTeclado.Name = "lciTeclado"
        Me.lciTeclado.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciTeclado.Size = New System.Drawing.Size(990, 279)
        Me.lciTeclado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTeclado.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTeclado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTeclado.TextVisible = False
        '
        'lciTabPnlCadastroClientes
        '
        Me.lciTabPnlCadastroClientes.Control = Me.tabPnlCadastroClientes
        Me.lciTabPnlCadastroClientes.Location = New System.Drawing.Point(0, 0)
        Me.lciTabPnlCadastroClientes.MaxSize = New System.Drawing.Size(0, 330)
        Me.lciTabPnlCadastroClientes.MinSize = New System.Drawing.Size(104, 330)
        Me.lciTabPnlCadastroClientes.Name = "lciTabPnlCadastroClientes"
        Me.lciTabPnlCadastroClientes.Size = New System.Drawing.Size(990, 330)
        Me.lciTabPnlCadastroClientes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTabPnlCadastroClientes.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTabPnlCadastroClientes.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTabPnlCadastroClientes.TextVisible = False
        '
        'frm_clientes_cadastro_novo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1022, 726)
        Me.Name = "frm_clientes_cadastro_novo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Novo Cliente"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.tabPnlCadastroClientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPnlCadastroClientes.ResumeLayout(False)
        Me.tabCadastroRapido.ResumeLayout(False)
        CType(Me.lcBaseTabDadosPrincipais, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseTabDadosPrincipais.ResumeLayout(False)
        CType(Me.grpCtrlDadosGerais, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCtrlDadosGerais.ResumeLayout(False)
        CType(Me.lcBaseDadosGerais, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseDadosGerais.ResumeLayout(False)
        CType(Me.chkClienteFidelidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEnderecoAtivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorTaxa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRedeSocialContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTipoContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEstado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoMunicipio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoEndereco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRegiao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBairro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRamalContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComplemento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefoneContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtPckAniversario.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtPckAniversario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndereco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDddContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomeContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTitulo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctEditFotoCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConsumidorFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInscricaoEstadualSt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInscricaoMunicipal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIndicadorIE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInscricaoEstadual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCpf.Properties, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
