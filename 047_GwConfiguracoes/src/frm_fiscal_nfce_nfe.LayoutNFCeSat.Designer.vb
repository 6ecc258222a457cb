Partial Class frm_fiscal_nfce_nfe
    Inherits System.Windows.Forms.Form

    'OBS: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.chkNFeRegulamentoIcmsPisCofins.Location = New System.Drawing.Point(12, 12)
        Me.chkNFeRegulamentoIcmsPisCofins.Name = "chkNFeRegulamentoIcmsPisCofins"
        Me.chkNFeRegulamentoIcmsPisCofins.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNFeRegulamentoIcmsPisCofins.Properties.Appearance.Options.UseFont = True
        Me.chkNFeRegulamentoIcmsPisCofins.Properties.Caption = "Reduzir Valor Base de Calculo Pis e Cofins"
        Me.chkNFeRegulamentoIcmsPisCofins.Size = New System.Drawing.Size(920, 19)
        Me.chkNFeRegulamentoIcmsPisCofins.StyleController = Me.LayoutControl2
        Me.chkNFeRegulamentoIcmsPisCofins.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem35, Me.EmptySpaceItem16})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(944, 496)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.chkNFeRegulamentoIcmsPisCofins
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(924, 23)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextVisible = False
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(0, 23)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(924, 453)
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem4, Me.LayoutControlItem27, Me.LayoutControlItem23, Me.SimpleSeparator1, Me.EmptySpaceItem2, Me.EmptySpaceItem9, Me.TabbedControlGroup1, Me.EmptySpaceItem6, Me.LayoutControlItem1, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.MoveFocusRightToLeft = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(40, 40, 20, 40)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1053, 703)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(972, 79)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 24)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(1, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(1, 546)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.LabelControl3
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(44, 0)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(75, 53)
        Me.LayoutControlItem27.Text = "LayoutControlItem7"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.LabelControl4
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(119, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(147, 53)
        Me.LayoutControlItem23.Text = "LayoutControlItem6"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 53)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(973, 2)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 55)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 24)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(1, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(973, 24)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 625)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(1, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(973, 18)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 79)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(972, 546)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup5})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup2.AppearanceTabPage.Header.Options.UseFont = True
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(948, 500)
        Me.LayoutControlGroup2.Text = "Fiscal | Sat/NFCe/NFe/NFSe"
        '
        'TabbedControlGroup2
        '
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup8
        Me.TabbedControlGroup2.SelectedTabPageIndex = 1
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(948, 500)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup7, Me.LayoutControlGroup8, Me.LayoutControlGroup9, Me.tabNFSe})
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutGrupoNfce, Me.LayoutControlItem10, Me.LayoutControlItem29, Me.EmptySpaceItem8, Me.EmptySpaceItem3, Me.lciNfceOffline, Me.lciEmissao, Me.lciHabilitaMultNFCe, Me.LayoutControlItem7, Me.lciFantasiaMultNFCe, Me.lciRazaoMultNFCe, Me.lciidlojaMultNFCe, Me.lciCnpjMultNFCe, Me.lciieMultNFCe, Me.lciimMultNFCe, Me.lciidCscMultNFCe, Me.lciCodigoSegMultNFCe, Me.EmptySpaceItem18, Me.lciSenhaCertificadoMultNFCe, Me.lciCaminhoCertificadoMultNFCe, Me.lciExcluirCertMultNFCe, Me.lciAbrirCertMultNFCe, Me.lciConfrmaCertMultNFCe, Me.lciConsultaChaveMultNfce, Me.lciEndereco})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(924, 454)
        Me.LayoutControlGroup8.Text = "NFCe"
        '
        'layoutGrupoNfce
        '
        Me.layoutGrupoNfce.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.layoutGrupoNfce.AppearanceGroup.Options.UseFont = True
        Me.layoutGrupoNfce.Enabled = False
        Me.layoutGrupoNfce.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5})
        Me.layoutGrupoNfce.Location = New System.Drawing.Point(0, 24)
        Me.layoutGrupoNfce.Name = "layoutGrupoNfce"
        Me.layoutGrupoNfce.Size = New System.Drawing.Size(924, 82)
        Me.layoutGrupoNfce.Text = "NFCe"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtIdCsc
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(450, 40)
        Me.LayoutControlItem4.Text = "Id CSC 6 digitos"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(176, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtCodigoSeguranca
        Me.LayoutControlItem5.Location = New System.Drawing.Point(450, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(450, 40)
        Me.LayoutControlItem5.Text = "Código de segurança do contribuinte"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(176, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.chkHabilitaNfce
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(94, 23)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(190, 24)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.chkNfceHomologacao
        Me.LayoutControlItem29.Location = New System.Drawing.Point(762, 0)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(161, 24)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        Me.LayoutControlItem29.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(923, 0)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(1, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(1, 24)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(372, 170)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(552, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciNfceOffline
        '
        Me.lciNfceOffline.Control = Me.chkNfceOff
        Me.lciNfceOffline.Location = New System.Drawing.Point(423, 0)
        Me.lciNfceOffline.Name = "lciNfceOffline"
        Me.lciNfceOffline.Size = New System.Drawing.Size(339, 24)
        Me.lciNfceOffline.TextSize = New System.Drawing.Size(0, 0)
        Me.lciNfceOffline.TextVisible = False
        Me.lciNfceOffline.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciEmissao
        '
        Me.lciEmissao.Control = Me.cboPadraoEmissao
        Me.lciEmissao.CustomizationFormText = "padraoEmissao"
        Me.lciEmissao.Location = New System.Drawing.Point(190, 0)
        Me.lciEmissao.Name = "lciEmissao"
        Me.lciEmissao.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.lciEmissao.Size = New System.Drawing.Size(233, 24)
        Me.lciEmissao.Text = "Padrão Emissão"
        Me.lciEmissao.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciEmissao.TextSize = New System.Drawing.Size(75, 13)
        Me.lciEmissao.TextToControlDistance = 5
        '
        'lciHabilitaMultNFCe
        '
        Me.lciHabilitaMultNFCe.Control = Me.chkHabilitaMultNFCe
        Me.lciHabilitaMultNFCe.Location = New System.Drawing.Point(0, 106)
        Me.lciHabilitaMultNFCe.MaxSize = New System.Drawing.Size(0, 24)
        Me.lciHabilitaMultNFCe.MinSize = New System.Drawing.Size(79, 24)
        Me.lciHabilitaMultNFCe.Name = "lciHabilitaMultNFCe"
        Me.lciHabilitaMultNFCe.Size = New System.Drawing.Size(924, 24)
        Me.lciHabilitaMultNFCe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciHabilitaMultNFCe.TextSize = New System.Drawing.Size(0, 0)
        Me.lciHabilitaMultNFCe.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtChaveMultNFCe
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 130)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(127, 50)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Chave do Sistema"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(176, 13)
        '
        'lciFantasiaMultNFCe
        '
        Me.lciFantasiaMultNFCe.Control = Me.lblFantasiaMultNFCe
        Me.lciFantasiaMultNFCe.Location = New System.Drawing.Point(295, 130)
        Me.lciFantasiaMultNFCe.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciFantasiaMultNFCe.MinSize = New System.Drawing.Size(1, 40)
        Me.lciFantasiaMultNFCe.Name = "lciFantasiaMultNFCe"
        Me.lciFantasiaMultNFCe.Size = New System.Drawing.Size(77, 50)
        Me.lciFantasiaMultNFCe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFantasiaMultNFCe.Text = "Fantasia"
        Me.lciFantasiaMultNFCe.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFantasiaMultNFCe.TextSize = New System.Drawing.Size(176, 13)
        '
        'lciRazaoMultNFCe
        '
        Me.lciRazaoMultNFCe.Control = Me.lblRazaoMultNFCe
        Me.lciRazaoMultNFCe.Location = New System.Drawing.Point(372, 130)
        Me.lciRazaoMultNFCe.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciRazaoMultNFCe.MinSize = New System.Drawing.Size(70, 40)
        Me.lciRazaoMultNFCe.Name = "lciRazaoMultNFCe"
        Me.lciRazaoMultNFCe.Size = New System.Drawing.Size(552, 40)
        Me.lciRazaoMultNFCe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciRazaoMultNFCe.Text = "Razão Social"
        Me.lciRazaoMultNFCe.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciRazaoMultNFCe.TextSize = New System.Drawing.Size(176, 13)
        '
        'lciidlojaMultNFCe
        '
        Me.lciidlojaMultNFCe.Control = Me.lblidlojaMultNFCe
        Me.lciidlojaMultNFCe.Location = New System.Drawing.Point(191, 130)
        Me.lciidlojaMultNFCe.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciidlojaMultNFCe.MinSize = New System.Drawing.Size(104, 40)
        Me.lciidlojaMultNFCe.Name = "lciidlojaMultNFCe"
        Me.lciidlojaMultNFCe.Size = New System.Drawing.Size(104, 50)
        Me.lciidlojaMultNFCe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciidlojaMultNFCe.Text = "Id da Loja"
        Me.lciidlojaMultNFCe.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciidlojaMultNFCe.TextSize = New System.Drawing.Size(176, 13)
        '
        'lciCnpjMultNFCe
        '
        Me.lciCnpjMultNFCe.Control = Me.lblCnpjMultNFCe
        Me.lciCnpjMultNFCe.Location = New System.Drawing.Point(0, 180)
        Me.lciCnpjMultNFCe.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciCnpjMultNFCe.MinSize = New System.Drawing.Size(70, 40)
        Me.lciCnpjMultNFCe.Name = "lciCnpjMultNFCe"
        Me.lciCnpjMultNFCe.Size = New System.Drawing.Size(285, 40)
        Me.lciCnpjMultNFCe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCnpjMultNFCe.Text = "Cnpj"
        Me.lciCnpjMultNFCe.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCnpjMultNFCe.TextSize = New System.Drawing.Size(176, 13)
        '
        'lciieMultNFCe
        '
        Me.lciieMultNFCe.Control = Me.lblieMultNFCe
        Me.lciieMultNFCe.Location = New System.Drawing.Point(285, 180)
        Me.lciieMultNFCe.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciieMultNFCe.MinSize = New System.Drawing.Size(70, 40)
        Me.lciieMultNFCe.Name = "lciieMultNFCe"
        Me.lciieMultNFCe.Size = New System.Drawing.Size(319, 40)
        Me.lciieMultNFCe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciieMultNFCe.Text = "Ie"
        Me.lciieMultNFCe.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciieMultNFCe.TextSize = New System.Drawing.Size(176, 13)
        '
        'lciimMultNFCe
        '
        Me.lciimMultNFCe.Control = Me.lblimMultNFCe
        Me.lciimMultNFCe.Location = New System.Drawing.Point(604, 180)
        Me.lciimMultNFCe.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciimMultNFCe.MinSize = New System.Drawing.Size(180, 40)
        Me.lciimMultNFCe.Name = "lciimMultNFCe"
        Me.lciimMultNFCe.Size = New System.Drawing.Size(320, 40)
        Me.lciimMultNFCe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciimMultNFCe.Text = "Im"
        Me.lciimMultNFCe.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciimMultNFCe.TextSize = New System.Drawing.Size(176, 13)
        '
        'lciidCscMultNFCe
        '
        Me.lciidCscMultNFCe.Control = Me.txtidCscMultNFCe
        Me.lciidCscMultNFCe.Location = New System.Drawing.Point(0, 260)
        Me.lciidCscMultNFCe.MinSize = New System.Drawing.Size(233, 24)
        Me.lciidCscMultNFCe.Name = "lciidCscMultNFCe"
        Me.lciidCscMultNFCe.Size = New System.Drawing.Size(428, 24)
        Me.lciidCscMultNFCe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciidCscMultNFCe.Text = "Id CSC 6 digitos"
        Me.lciidCscMultNFCe.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciidCscMultNFCe.TextSize = New System.Drawing.Size(176, 13)
        '
        'lciCodigoSegMultNFCe
        '
        Me.lciCodigoSegMultNFCe.Control = Me.txtCodigoSegMultNFCe
        Me.lciCodigoSegMultNFCe.Location = New System.Drawing.Point(428, 260)
        Me.lciCodigoSegMultNFCe.MinSize = New System.Drawing.Size(233, 24)
        Me.lciCodigoSegMultNFCe.Name = "lciCodigoSegMultNFCe"
        Me.lciCodigoSegMultNFCe.Size = New System.Drawing.Size(496, 24)
        Me.lciCodigoSegMultNFCe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCodigoSegMultNFCe.Text = "Código de segurança do contribuinte"
        Me.lciCodigoSegMultNFCe.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCodigoSegMultNFCe.TextSize = New System.Drawing.Size(176, 13)
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.AllowHotTrack = False
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(0, 324)
        Me.EmptySpaceItem18.MinSize = New System.Drawing.Size(104, 130)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(924, 130)
        Me.EmptySpaceItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem18.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciSenhaCertificadoMultNFCe
        '
        Me.lciSenhaCertificadoMultNFCe.Control = Me.txtSenhaCertificadoMultNFCe
        Me.lciSenhaCertificadoMultNFCe.Location = New System.Drawing.Point(608, 284)
        Me.lciSenhaCertificadoMultNFCe.MaxSize = New System.Drawing.Size(204, 40)
        Me.lciSenhaCertificadoMultNFCe.MinSize = New System.Drawing.Size(124, 40)
        Me.lciSenhaCertificadoMultNFCe.Name = "lciSenhaCertificadoMultNFCe"
        Me.lciSenhaCertificadoMultNFCe.Size = New System.Drawing.Size(124, 40)
        Me.lciSenhaCertificadoMultNFCe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSenhaCertificadoMultNFCe.Text = "Senha"
        Me.lciSenhaCertificadoMultNFCe.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSenhaCertificadoMultNFCe.TextSize = New System.Drawing.Size(176, 13)
        '
        'lciCaminhoCertificadoMultNFCe
        '
        Me.lciCaminhoCertificadoMultNFCe.Control = Me.lblCaminhoCertificadoMultNFCe
        Me.lciCaminhoCertificadoMultNFCe.Location = New System.Drawing.Point(0, 284)
        Me.lciCaminhoCertificadoMultNFCe.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciCaminhoCertificadoMultNFCe.MinSize = New System.Drawing.Size(70, 40)
        Me.lciCaminhoCertificadoMultNFCe.Name = "lciCaminhoCertificadoMultNFCe"
        Me.lciCaminhoCertificadoMultNFCe.Size = New System.Drawing.Size(608, 40)
        Me.lciCaminhoCertificadoMultNFCe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCaminhoCertificadoMultNFCe.Text = "Caminho certificado"
        Me.lciCaminhoCertificadoMultNFCe.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCaminhoCertificadoMultNFCe.TextSize = New System.Drawing.Size(176, 13)
        '
        'lciExcluirCertMultNFCe
        '
        Me.lciExcluirCertMultNFCe.Control = Me.btnExcluirCertMultNFCe
        Me.lciExcluirCertMultNFCe.Location = New System.Drawing.Point(796, 284)
        Me.lciExcluirCertMultNFCe.MaxSize = New System.Drawing.Size(64, 0)
        Me.lciExcluirCertMultNFCe.MinSize = New System.Drawing.Size(64, 26)
        Me.lciExcluirCertMultNFCe.Name = "lciExcluirCertMultNFCe"
        Me.lciExcluirCertMultNFCe.Size = New System.Drawing.Size(64, 40)
        Me.lciExcluirCertMultNFCe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciExcluirCertMultNFCe.TextSize = New System.Drawing.Size(0, 0)
        Me.lciExcluirCertMultNFCe.TextVisible = False
        '
        'lciAbrirCertMultNFCe
        '
        Me.lciAbrirCertMultNFCe.Control = Me.btnAbrirCertMultNFCe
        Me.lciAbrirCertMultNFCe.Location = New System.Drawing.Point(732, 284)
        Me.lciAbrirCertMultNFCe.MaxSize = New System.Drawing.Size(64, 0)
        Me.lciAbrirCertMultNFCe.MinSize = New System.Drawing.Size(64, 26)
        Me.lciAbrirCertMultNFCe.Name = "lciAbrirCertMultNFCe"
        Me.lciAbrirCertMultNFCe.Size = New System.Drawing.Size(64, 40)
        Me.lciAbrirCertMultNFCe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciAbrirCertMultNFCe.TextSize = New System.Drawing.Size(0, 0)
        Me.lciAbrirCertMultNFCe.TextVisible = False
        '
        'lciConfrmaCertMultNFCe
        '
        Me.lciConfrmaCertMultNFCe.Control = Me.btnConfrmaCertMultNFCe
        Me.lciConfrmaCertMultNFCe.Location = New System.Drawing.Point(860, 284)
        Me.lciConfrmaCertMultNFCe.MaxSize = New System.Drawing.Size(64, 0)
        Me.lciConfrmaCertMultNFCe.MinSize = New System.Drawing.Size(64, 26)
        Me.lciConfrmaCertMultNFCe.Name = "lciConfrmaCertMultNFCe"
        Me.lciConfrmaCertMultNFCe.Size = New System.Drawing.Size(64, 40)
        Me.lciConfrmaCertMultNFCe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciConfrmaCertMultNFCe.TextSize = New System.Drawing.Size(0, 0)
        Me.lciConfrmaCertMultNFCe.TextVisible = False
        '
        'lciConsultaChaveMultNfce
        '
        Me.lciConsultaChaveMultNfce.Control = Me.btnConsultaLicencaNFCe
        Me.lciConsultaChaveMultNfce.Location = New System.Drawing.Point(127, 130)
        Me.lciConsultaChaveMultNfce.MaxSize = New System.Drawing.Size(64, 0)
        Me.lciConsultaChaveMultNfce.MinSize = New System.Drawing.Size(64, 26)
        Me.lciConsultaChaveMultNfce.Name = "lciConsultaChaveMultNfce"
        Me.lciConsultaChaveMultNfce.Size = New System.Drawing.Size(64, 50)
        Me.lciConsultaChaveMultNfce.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciConsultaChaveMultNfce.TextSize = New System.Drawing.Size(0, 0)
        Me.lciConsultaChaveMultNfce.TextVisible = False
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.lciUsarGerenciadorSat, Me.LayoutControlItem16, Me.EmptySpaceItem12, Me.LayoutControlItem25, Me.LayoutControlItem14, Me.EmptySpaceItem10, Me.grupoSat})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(924, 454)
        Me.LayoutControlGroup7.Text = "SAT"
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.chkCupomEletronico
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(151, 23)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(151, 40)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'lciUsarGerenciadorSat
        '
        Me.lciUsarGerenciadorSat.Control = Me.chkNaoUsarGerenciadorSat
        Me.lciUsarGerenciadorSat.Location = New System.Drawing.Point(151, 0)
        Me.lciUsarGerenciadorSat.Name = "lciUsarGerenciadorSat"
        Me.lciUsarGerenciadorSat.Size = New System.Drawing.Size(245, 40)
        Me.lciUsarGerenciadorSat.TextSize = New System.Drawing.Size(0, 0)
        Me.lciUsarGerenciadorSat.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.txtServidor
        Me.LayoutControlItem16.Location = New System.Drawing.Point(396, 0)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(180, 40)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(180, 40)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "Servidor Gerenciador Sat"
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(176, 13)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(576, 0)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(168, 40)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.txtLimitePC
        Me.LayoutControlItem25.Location = New System.Drawing.Point(744, 0)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(180, 40)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(180, 40)
        Me.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem25.Text = "Limite de PC's"
        Me.LayoutControlItem25.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(176, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.chkHabilitaSat
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(1, 24)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(88, 24)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(88, 40)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(836, 24)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'grupoSat
        '
        Me.grupoSat.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grupoSat.AppearanceGroup.Options.UseFont = True
        Me.grupoSat.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem2, Me.LayoutControlItem12, Me.LayoutControlItem19, Me.LayoutControlItem22, Me.LayoutControlItem24, Me.layoutChkSatHomologacao, Me.LayoutControlItem26, Me.EmptySpaceItem11, Me.LayoutControlItem28, Me.layoutModeloSat, Me.layoutOutrosModelos, Me.EmptySpaceItem14, Me.LayoutControlItem6, Me.EmptySpaceItem1, Me.lciTxtChaveLicencaGw, Me.lciCodigoVinculacao, Me.lciLblRazaoMultiSat, Me.lciLblCnpjMultiSat, Me.lciLblIeMultiSat, Me.lciLblImMultiSat, Me.EmptySpaceItem13, Me.lciBtnObterLicecaMultiSat, Me.lciLblIdloja, Me.lciBtnCopiarChaveVinculacao})
        Me.grupoSat.Location = New System.Drawing.Point(0, 64)
        Me.grupoSat.Name = "grupoSat"
        Me.grupoSat.Size = New System.Drawing.Size(924, 390)
        Me.grupoSat.Text = "SAT"
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.cmbFabricante
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(100, 1)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(118, 40)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Text = "Fabricante"
        Me.LayoutControlItem15.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(176, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.txtCodigoAtivacao
        Me.LayoutControlItem17.Location = New System.Drawing.Point(318, 0)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(281, 40)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "Código de Ativação"
        Me.LayoutControlItem17.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(176, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.txtConfirmacao
        Me.LayoutControlItem18.Location = New System.Drawing.Point(599, 0)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(301, 40)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.Text = "Confirmação"
        Me.LayoutControlItem18.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(176, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.btnObterCodigoVinculacao
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 303)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(382, 45)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(382, 45)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(382, 45)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.btnAssociarSodtware
        Me.LayoutControlItem21.Location = New System.Drawing.Point(382, 303)
        Me.LayoutControlItem21.MaxSize = New System.Drawing.Size(150, 39)
        Me.LayoutControlItem21.MinSize = New System.Drawing.Size(150, 39)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(518, 45)
        Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtCnpjSatHomologa
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 209)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(180, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(180, 54)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "CNPJ da Software House"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(176, 13)
        Me.LayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtCnpjSatClienteHomologa
        Me.LayoutControlItem12.Location = New System.Drawing.Point(180, 209)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(180, 40)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(180, 54)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "CNPJ do Emitente"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(176, 13)
        Me.LayoutControlItem12.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.txtIeClienteHomologa
        Me.LayoutControlItem19.Location = New System.Drawing.Point(360, 209)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(180, 40)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(180, 54)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.Text = "IE Cliente Sefaz"
        Me.LayoutControlItem19.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(176, 13)
        Me.LayoutControlItem19.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.txtImClienteHomologa
        Me.LayoutControlItem22.Location = New System.Drawing.Point(540, 209)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(180, 40)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(180, 54)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.Text = "IM Cliente Sefaz"
        Me.LayoutControlItem22.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(176, 13)
        Me.LayoutControlItem22.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.txtAssinaturaSatHomologa
        Me.LayoutControlItem24.Location = New System.Drawing.Point(720, 209)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(180, 40)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(180, 54)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.Text = "Assinatura SAT"
        Me.LayoutControlItem24.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(176, 13)
        Me.LayoutControlItem24.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'layoutChkSatHomologacao
        '
        Me.layoutChkSatHomologacao.Control = Me.chkHabilitaSatHomologacao
        Me.layoutChkSatHomologacao.Location = New System.Drawing.Point(0, 186)
        Me.layoutChkSatHomologacao.Name = "layoutChkSatHomologacao"
        Me.layoutChkSatHomologacao.Size = New System.Drawing.Size(162, 23)
        Me.layoutChkSatHomologacao.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutChkSatHomologacao.TextVisible = False
        Me.layoutChkSatHomologacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.btnDllBaixaProvedor
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem26.MaxSize = New System.Drawing.Size(0, 45)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(81, 45)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(92, 45)
        Me.LayoutControlItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(190, 40)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(710, 45)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.btnDllImportaLocal
        Me.LayoutControlItem28.Location = New System.Drawing.Point(92, 40)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(81, 26)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(98, 45)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        '
        'layoutModeloSat
        '
        Me.layoutModeloSat.Control = Me.cmbModeloSat
        Me.layoutModeloSat.Location = New System.Drawing.Point(118, 0)
        Me.layoutModeloSat.MinSize = New System.Drawing.Size(100, 40)
        Me.layoutModeloSat.Name = "layoutModeloSat"
    End Sub
End Class
