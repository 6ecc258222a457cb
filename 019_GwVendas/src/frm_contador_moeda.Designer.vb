Partial Class frm_contador_moeda
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBaseTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.lcgTitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnImprimir = New GwContoles.GwBotoesRodape()
        Me.btnConfirmar = New GwContoles.GwBotoesRodape()
        Me.btnNovo = New GwContoles.GwBotoesRodape()
        Me.lcgRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.espacoEsquerdoRodape = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnNovo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciConfirmar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnImprimir = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.lblTotalNotas = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalMoeda = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalGeral = New DevExpress.XtraEditors.LabelControl()
        Me.pcTeclado = New DevExpress.XtraEditors.PanelControl()
        Me.lblTotalCemReais = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalCinquentaReais = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalVinteReais = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalDezReais = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalCincoReais = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalDoisReais = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalUmReal = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalCinquantaCentavos = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalVinteCincoCentavos = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalDezCentavos = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalCincoCentavos = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalUmCentavo = New DevExpress.XtraEditors.LabelControl()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTeclado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.btnCalculadora = New GwContoles.GwBotoesRodape()
        Me.lciCalculadora = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtCemReais = New GwVendas.GwTextComLinha()
        Me.txtCinquentaReais = New GwVendas.GwTextComLinha()
        Me.txtVinteReais = New GwVendas.GwTextComLinha()
        Me.txtDezReais = New GwVendas.GwTextComLinha()
        Me.txtCincoReais = New GwVendas.GwTextComLinha()
        Me.txtDoisReais = New GwVendas.GwTextComLinha()
        Me.txtUmReal = New GwVendas.GwTextComLinha()
        Me.txtCinquentaCentavos = New GwVendas.GwTextComLinha()
        Me.txtVinteCincoCentavos = New GwVendas.GwTextComLinha()
        Me.txtDezCentavos = New GwVendas.GwTextComLinha()
        Me.txtCincoCentavos = New GwVendas.GwTextComLinha()
        Me.txtUmCentavo = New GwVendas.GwTextComLinha()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnFechar = New GwFormControles.GwBotaoMenuFechar()
        Me.tituloForm = New GwFormControles.GwTituloSuperiorBranco()
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseTitulo.SuspendLayout()
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEsquerdoRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciConfirmar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnImprimir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCalculadora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBaseTitulo
        '
        Me.lcBaseTitulo.AllowCustomization = False
        Me.lcBaseTitulo.BackColor = System.Drawing.Color.White
        Me.lcBaseTitulo.Controls.Add(Me.btnFechar)
        Me.lcBaseTitulo.Controls.Add(Me.tituloForm)
        Me.lcBaseTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseTitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseTitulo.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseTitulo.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseTitulo.Name = "lcBaseTitulo"
        Me.lcBaseTitulo.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseTitulo.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseTitulo.Root = Me.lcgTitulo
        Me.lcBaseTitulo.Size = New System.Drawing.Size(884, 80)
        Me.lcBaseTitulo.TabIndex = 0
        Me.lcBaseTitulo.Text = "LayoutControl1"
        '
        'lcgTitulo
        '
        Me.lcgTitulo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgTitulo.GroupBordersVisible = False
        Me.lcgTitulo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTitulo, Me.lciBtnFechar})
        Me.lcgTitulo.Name = "lcgTitulo"
        Me.lcgTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgTitulo.Size = New System.Drawing.Size(884, 80)
        Me.lcgTitulo.TextVisible = False
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcBaseRodape.Controls.Add(Me.btnCalculadora)
        Me.lcBaseRodape.Controls.Add(Me.btnImprimir)
        Me.lcBaseRodape.Controls.Add(Me.btnConfirmar)
        Me.lcBaseRodape.Controls.Add(Me.btnNovo)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 495)
        Me.lcBaseRodape.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(670, 451, 650, 400)
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcgRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(884, 80)
        Me.lcBaseRodape.TabIndex = 1
        Me.lcBaseRodape.Text = "LayoutControl1"
        '
        'btnImprimir
        '
        Me.btnImprimir.AllowFocus = False
        Me.btnImprimir.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnImprimir.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnImprimir.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnImprimir.Appearance.Options.UseBackColor = True
        Me.btnImprimir.Appearance.Options.UseFont = True
        Me.btnImprimir.Appearance.Options.UseForeColor = True
        Me.btnImprimir.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnImprimir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImprimir.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ReimprimirFechamentoPadrao32x32
        Me.btnImprimir.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnImprimir.ImageOptions.ImageToTextIndent = 7
        Me.btnImprimir.Location = New System.Drawing.Point(407, 0)
        Me.btnImprimir.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnImprimir.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnImprimir.Size = New System.Drawing.Size(70, 80)
        Me.btnImprimir.TabIndex = 6
        Me.btnImprimir.Text = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        '
        'btnConfirmar
        '
        Me.btnConfirmar.AllowFocus = False
        Me.btnConfirmar.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnConfirmar.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnConfirmar.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnConfirmar.Appearance.Options.UseBackColor = True
        Me.btnConfirmar.Appearance.Options.UseFont = True
        Me.btnConfirmar.Appearance.Options.UseForeColor = True
        Me.btnConfirmar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnConfirmar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfirmar.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.finalizaPadrao32x32
        Me.btnConfirmar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnConfirmar.ImageOptions.ImageToTextIndent = 7
        Me.btnConfirmar.Location = New System.Drawing.Point(477, 0)
        Me.btnConfirmar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnConfirmar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnConfirmar.Name = "btnConfirmar"
        Me.btnConfirmar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnConfirmar.Size = New System.Drawing.Size(70, 80)
        Me.btnConfirmar.TabIndex = 5
        Me.btnConfirmar.Text = "Carregar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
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
        Me.btnNovo.Location = New System.Drawing.Point(337, 0)
        Me.btnNovo.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnNovo.Size = New System.Drawing.Size(70, 80)
        Me.btnNovo.TabIndex = 4
        Me.btnNovo.Text = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        '
        'lcgRodape
        '
        Me.lcgRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgRodape.GroupBordersVisible = False
        Me.lcgRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.espacoEsquerdoRodape, Me.EmptySpaceItem1, Me.lciBtnNovo, Me.lciBtnImprimir, Me.lciCalculadora, Me.lciConfirmar})
        Me.lcgRodape.Name = "Root"
        Me.lcgRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgRodape.Size = New System.Drawing.Size(884, 80)
        Me.lcgRodape.TextVisible = False
        '
        'espacoEsquerdoRodape
        '
        Me.espacoEsquerdoRodape.AllowHotTrack = False
        Me.espacoEsquerdoRodape.Location = New System.Drawing.Point(0, 0)
        Me.espacoEsquerdoRodape.MinSize = New System.Drawing.Size(104, 24)
        Me.espacoEsquerdoRodape.Name = "espacoEsquerdoRodape"
        Me.espacoEsquerdoRodape.Size = New System.Drawing.Size(337, 80)
        Me.espacoEsquerdoRodape.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.espacoEsquerdoRodape.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(617, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(267, 80)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnNovo
        '
        Me.lciBtnNovo.Control = Me.btnNovo
        Me.lciBtnNovo.Location = New System.Drawing.Point(337, 0)
        Me.lciBtnNovo.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnNovo.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnNovo.Name = "lciBtnNovo"
        Me.lciBtnNovo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnNovo.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnNovo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnNovo.Tag = "btn"
        Me.lciBtnNovo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnNovo.TextVisible = False
        '
        'lciConfirmar
        '
        Me.lciConfirmar.Control = Me.btnConfirmar
        Me.lciConfirmar.Location = New System.Drawing.Point(477, 0)
        Me.lciConfirmar.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciConfirmar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciConfirmar.Name = "lciConfirmar"
        Me.lciConfirmar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciConfirmar.Size = New System.Drawing.Size(70, 80)
        Me.lciConfirmar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciConfirmar.Tag = "btn"
        Me.lciConfirmar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciConfirmar.TextVisible = False
        '
        'lciBtnImprimir
        '
        Me.lciBtnImprimir.Control = Me.btnImprimir
        Me.lciBtnImprimir.Location = New System.Drawing.Point(407, 0)
        Me.lciBtnImprimir.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnImprimir.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnImprimir.Name = "lciBtnImprimir"
        Me.lciBtnImprimir.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnImprimir.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnImprimir.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnImprimir.Tag = "btn"
        Me.lciBtnImprimir.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnImprimir.TextVisible = False
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.lblTotalNotas)
        Me.lcBase.Controls.Add(Me.LabelControl17)
        Me.lcBase.Controls.Add(Me.lblTotalMoeda)
        Me.lcBase.Controls.Add(Me.LabelControl15)
        Me.lcBase.Controls.Add(Me.LabelControl14)
        Me.lcBase.Controls.Add(Me.lblTotalGeral)
        Me.lcBase.Controls.Add(Me.pcTeclado)
        Me.lcBase.Controls.Add(Me.lblTotalCemReais)
        Me.lcBase.Controls.Add(Me.lblTotalCinquentaReais)
        Me.lcBase.Controls.Add(Me.lblTotalVinteReais)
        Me.lcBase.Controls.Add(Me.lblTotalDezReais)
        Me.lcBase.Controls.Add(Me.lblTotalCincoReais)
        Me.lcBase.Controls.Add(Me.lblTotalDoisReais)
        Me.lcBase.Controls.Add(Me.txtCemReais)
        Me.lcBase.Controls.Add(Me.txtCinquentaReais)
        Me.lcBase.Controls.Add(Me.txtVinteReais)
        Me.lcBase.Controls.Add(Me.txtDezReais)
        Me.lcBase.Controls.Add(Me.txtCincoReais)
        Me.lcBase.Controls.Add(Me.txtDoisReais)
        Me.lcBase.Controls.Add(Me.lblTotalUmReal)
        Me.lcBase.Controls.Add(Me.lblTotalCinquantaCentavos)
        Me.lcBase.Controls.Add(Me.lblTotalVinteCincoCentavos)
        Me.lcBase.Controls.Add(Me.lblTotalDezCentavos)
        Me.lcBase.Controls.Add(Me.lblTotalCincoCentavos)
        Me.lcBase.Controls.Add(Me.lblTotalUmCentavo)
        Me.lcBase.Controls.Add(Me.txtUmReal)
        Me.lcBase.Controls.Add(Me.txtCinquentaCentavos)
        Me.lcBase.Controls.Add(Me.txtVinteCincoCentavos)
        Me.lcBase.Controls.Add(Me.txtDezCentavos)
        Me.lcBase.Controls.Add(Me.txtCincoCentavos)
        Me.lcBase.Controls.Add(Me.txtUmCentavo)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1071, 409, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(884, 415)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'lblTotalNotas
        '
        Me.lblTotalNotas.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalNotas.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblTotalNotas.Appearance.Options.UseFont = True
        Me.lblTotalNotas.Appearance.Options.UseForeColor = True
        Me.lblTotalNotas.Appearance.Options.UseTextOptions = True
        Me.lblTotalNotas.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTotalNotas.Location = New System.Drawing.Point(746, 336)
        Me.lblTotalNotas.Name = "lblTotalNotas"
        Me.lblTotalNotas.Size = New System.Drawing.Size(120, 50)
        Me.lblTotalNotas.TabIndex = 34
        Me.lblTotalNotas.Text = "R$ 0,00"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Appearance.Options.UseForeColor = True
        Me.LabelControl17.Location = New System.Drawing.Point(562, 336)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(180, 50)
        Me.LabelControl17.TabIndex = 33
        Me.LabelControl17.Text = "Total"
        '
        'lblTotalMoeda
        '
        Me.lblTotalMoeda.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalMoeda.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblTotalMoeda.Appearance.Options.UseFont = True
        Me.lblTotalMoeda.Appearance.Options.UseForeColor = True
        Me.lblTotalMoeda.Appearance.Options.UseTextOptions = True
        Me.lblTotalMoeda.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTotalMoeda.Location = New System.Drawing.Point(196, 336)
        Me.lblTotalMoeda.Name = "lblTotalMoeda"
        Me.lblTotalMoeda.Size = New System.Drawing.Size(120, 50)
        Me.lblTotalMoeda.TabIndex = 32
        Me.lblTotalMoeda.Text = "R$ 0,00"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Appearance.Options.UseForeColor = True
        Me.LabelControl15.Location = New System.Drawing.Point(12, 336)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(180, 50)
        Me.LabelControl15.TabIndex = 31
        Me.LabelControl15.Text = "Total"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl14.Appearance.Options.UseBackColor = True
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Appearance.Options.UseForeColor = True
        Me.LabelControl14.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.bg_total_exportado_r1_c1
        Me.LabelControl14.Location = New System.Drawing.Point(320, 333)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(87, 70)
        Me.LabelControl14.TabIndex = 30
        Me.LabelControl14.Text = "Total"
        '
        'lblTotalGeral
        '
        Me.lblTotalGeral.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.lblTotalGeral.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalGeral.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTotalGeral.Appearance.Options.UseBackColor = True
        Me.lblTotalGeral.Appearance.Options.UseFont = True
        Me.lblTotalGeral.Appearance.Options.UseForeColor = True
        Me.lblTotalGeral.Appearance.Options.UseTextOptions = True
        Me.lblTotalGeral.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotalGeral.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.bg_total_exportado_r1_c2
        Me.lblTotalGeral.Location = New System.Drawing.Point(407, 333)
        Me.lblTotalGeral.Name = "lblTotalGeral"
        Me.lblTotalGeral.Size = New System.Drawing.Size(151, 70)
        Me.lblTotalGeral.TabIndex = 29
        Me.lblTotalGeral.Text = "R$ 0,00"
        '
        'pcTeclado
        '
        Me.pcTeclado.Location = New System.Drawing.Point(320, 12)
        Me.pcTeclado.Name = "pcTeclado"
        Me.pcTeclado.Size = New System.Drawing.Size(238, 224)
        Me.pcTeclado.TabIndex = 28
        '
        'lblTotalCemReais
        '
        Me.lblTotalCemReais.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCemReais.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblTotalCemReais.Appearance.Options.UseFont = True
        Me.lblTotalCemReais.Appearance.Options.UseForeColor = True
        Me.lblTotalCemReais.Appearance.Options.UseTextOptions = True
        Me.lblTotalCemReais.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTotalCemReais.Location = New System.Drawing.Point(746, 282)
        Me.lblTotalCemReais.Name = "lblTotalCemReais"
        Me.lblTotalCemReais.Size = New System.Drawing.Size(120, 50)
        Me.lblTotalCemReais.TabIndex = 27
        Me.lblTotalCemReais.Text = "R$ 0,00"
        '
        'lblTotalCinquentaReais
        '
        Me.lblTotalCinquentaReais.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCinquentaReais.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblTotalCinquentaReais.Appearance.Options.UseFont = True
        Me.lblTotalCinquentaReais.Appearance.Options.UseForeColor = True
        Me.lblTotalCinquentaReais.Appearance.Options.UseTextOptions = True
        Me.lblTotalCinquentaReais.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTotalCinquentaReais.Location = New System.Drawing.Point(746, 228)
        Me.lblTotalCinquentaReais.Name = "lblTotalCinquentaReais"
        Me.lblTotalCinquentaReais.Size = New System.Drawing.Size(120, 50)
        Me.lblTotalCinquentaReais.TabIndex = 26
        Me.lblTotalCinquentaReais.Text = "R$ 0,00"
        '
        'lblTotalVinteReais
        '
        Me.lblTotalVinteReais.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalVinteReais.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblTotalVinteReais.Appearance.Options.UseFont = True
        Me.lblTotalVinteReais.Appearance.Options.UseForeColor = True
        Me.lblTotalVinteReais.Appearance.Options.UseTextOptions = True
        Me.lblTotalVinteReais.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTotalVinteReais.Location = New System.Drawing.Point(746, 174)
        Me.lblTotalVinteReais.Name = "lblTotalVinteReais"
        Me.lblTotalVinteReais.Size = New System.Drawing.Size(120, 50)
        Me.lblTotalVinteReais.TabIndex = 25
        Me.lblTotalVinteReais.Text = "R$ 0,00"
        '
        'lblTotalDezReais
        '
        Me.lblTotalDezReais.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalDezReais.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblTotalDezReais.Appearance.Options.UseFont = True
        Me.lblTotalDezReais.Appearance.Options.UseForeColor = True
        Me.lblTotalDezReais.Appearance.Options.UseTextOptions = True
        Me.lblTotalDezReais.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTotalDezReais.Location = New System.Drawing.Point(746, 120)
        Me.lblTotalDezReais.Name = "lblTotalDezReais"
        Me.lblTotalDezReais.Size = New System.Drawing.Size(120, 50)
        Me.lblTotalDezReais.TabIndex = 24
        Me.lblTotalDezReais.Text = "R$ 0,00"
        '
        'lblTotalCincoReais
        '
        Me.lblTotalCincoReais.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCincoReais.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblTotalCincoReais.Appearance.Options.UseFont = True
        Me.lblTotalCincoReais.Appearance.Options.UseForeColor = True
        Me.lblTotalCincoReais.Appearance.Options.UseTextOptions = True
        Me.lblTotalCincoReais.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTotalCincoReais.Location = New System.Drawing.Point(746, 66)
        Me.lblTotalCincoReais.Name = "lblTotalCincoReais"
        Me.lblTotalCincoReais.Size = New System.Drawing.Size(120, 50)
        Me.lblTotalCincoReais.TabIndex = 23
        Me.lblTotalCincoReais.Text = "R$ 0,00"
        '
        'lblTotalDoisReais
        '
        Me.lblTotalDoisReais.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalDoisReais.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblTotalDoisReais.Appearance.Options.UseFont = True
        Me.lblTotalDoisReais.Appearance.Options.UseForeColor = True
        Me.lblTotalDoisReais.Appearance.Options.UseTextOptions = True
        Me.lblTotalDoisReais.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTotalDoisReais.Location = New System.Drawing.Point(746, 12)
        Me.lblTotalDoisReais.Name = "lblTotalDoisReais"
        Me.lblTotalDoisReais.Size = New System.Drawing.Size(120, 50)
        Me.lblTotalDoisReais.TabIndex = 22
        Me.lblTotalDoisReais.Text = "R$ 0,00"
        '
        'lblTotalUmReal
        '
        Me.lblTotalUmReal.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalUmReal.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblTotalUmReal.Appearance.Options.UseFont = True
        Me.lblTotalUmReal.Appearance.Options.UseForeColor = True
        Me.lblTotalUmReal.Appearance.Options.UseTextOptions = True
        Me.lblTotalUmReal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTotalUmReal.Location = New System.Drawing.Point(196, 282)
        Me.lblTotalUmReal.Name = "lblTotalUmReal"
        Me.lblTotalUmReal.Size = New System.Drawing.Size(120, 50)
        Me.lblTotalUmReal.TabIndex = 15
        Me.lblTotalUmReal.Text = "R$ 0,00"
        '
        'lblTotalCinquantaCentavos
        '
        Me.lblTotalCinquantaCentavos.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCinquantaCentavos.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblTotalCinquantaCentavos.Appearance.Options.UseFont = True
        Me.lblTotalCinquantaCentavos.Appearance.Options.UseForeColor = True
        Me.lblTotalCinquantaCentavos.Appearance.Options.UseTextOptions = True
        Me.lblTotalCinquantaCentavos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTotalCinquantaCentavos.Location = New System.Drawing.Point(196, 228)
        Me.lblTotalCinquantaCentavos.Name = "lblTotalCinquantaCentavos"
        Me.lblTotalCinquantaCentavos.Size = New System.Drawing.Size(120, 50)
        Me.lblTotalCinquantaCentavos.TabIndex = 14
        Me.lblTotalCinquantaCentavos.Text = "R$ 0,00"
        '
        'lblTotalVinteCincoCentavos
        '
        Me.lblTotalVinteCincoCentavos.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalVinteCincoCentavos.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblTotalVinteCincoCentavos.Appearance.Options.UseFont = True
        Me.lblTotalVinteCincoCentavos.Appearance.Options.UseForeColor = True
        Me.lblTotalVinteCincoCentavos.Appearance.Options.UseTextOptions = True
        Me.lblTotalVinteCincoCentavos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTotalVinteCincoCentavos.Location = New System.Drawing.Point(196, 174)
        Me.lblTotalVinteCincoCentavos.Name = "lblTotalVinteCincoCentavos"
        Me.lblTotalVinteCincoCentavos.Size = New System.Drawing.Size(120, 50)
        Me.lblTotalVinteCincoCentavos.TabIndex = 13
        Me.lblTotalVinteCincoCentavos.Text = "R$ 0,00"
        '
        'lblTotalDezCentavos
        '
        Me.lblTotalDezCentavos.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalDezCentavos.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblTotalDezCentavos.Appearance.Options.UseFont = True
        Me.lblTotalDezCentavos.Appearance.Options.UseForeColor = True
        Me.lblTotalDezCentavos.Appearance.Options.UseTextOptions = True
        Me.lblTotalDezCentavos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTotalDezCentavos.Location = New System.Drawing.Point(196, 120)
        Me.lblTotalDezCentavos.Name = "lblTotalDezCentavos"
        Me.lblTotalDezCentavos.Size = New System.Drawing.Size(120, 50)
        Me.lblTotalDezCentavos.TabIndex = 12
        Me.lblTotalDezCentavos.Text = "R$ 0,00"
        '
        'lblTotalCincoCentavos
        '
        Me.lblTotalCincoCentavos.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCincoCentavos.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblTotalCincoCentavos.Appearance.Options.UseFont = True
        Me.lblTotalCincoCentavos.Appearance.Options.UseForeColor = True
        Me.lblTotalCincoCentavos.Appearance.Options.UseTextOptions = True
        Me.lblTotalCincoCentavos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTotalCincoCentavos.Location = New System.Drawing.Point(196, 66)
        Me.lblTotalCincoCentavos.Name = "lblTotalCincoCentavos"
        Me.lblTotalCincoCentavos.Size = New System.Drawing.Size(120, 50)
        Me.lblTotalCincoCentavos.TabIndex = 11
        Me.lblTotalCincoCentavos.Text = "R$ 0,00"
        '
        'lblTotalUmCentavo
        '
        Me.lblTotalUmCentavo.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalUmCentavo.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblTotalUmCentavo.Appearance.Options.UseFont = True
        Me.lblTotalUmCentavo.Appearance.Options.UseForeColor = True
        Me.lblTotalUmCentavo.Appearance.Options.UseTextOptions = True
        Me.lblTotalUmCentavo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTotalUmCentavo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblTotalUmCentavo.Location = New System.Drawing.Point(196, 12)
        Me.lblTotalUmCentavo.Name = "lblTotalUmCentavo"
        Me.lblTotalUmCentavo.Size = New System.Drawing.Size(120, 50)
        Me.lblTotalUmCentavo.TabIndex = 10
        Me.lblTotalUmCentavo.Text = "R$ 0,00"
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.LayoutControlGroup2, Me.lciTeclado, Me.LayoutControlItem26, Me.LayoutControlItem27, Me.EmptySpaceItem2})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(884, 415)
        Me.lcgBase.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem7, Me.LayoutControlItem2, Me.LayoutControlItem8, Me.LayoutControlItem3, Me.LayoutControlItem9, Me.LayoutControlItem4, Me.LayoutControlItem10, Me.LayoutControlItem5, Me.LayoutControlItem11, Me.LayoutControlItem6, Me.LayoutControlItem12, Me.LayoutControlItem28, Me.LayoutControlItem29})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(308, 395)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.lblTotalUmCentavo
        Me.LayoutControlItem7.Location = New System.Drawing.Point(184, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(124, 54)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(124, 54)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(124, 54)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.lblTotalCincoCentavos
        Me.LayoutControlItem8.Location = New System.Drawing.Point(184, 54)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(124, 54)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.lblTotalDezCentavos
        Me.LayoutControlItem9.Location = New System.Drawing.Point(184, 108)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(124, 54)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.lblTotalVinteCincoCentavos
        Me.LayoutControlItem10.Location = New System.Drawing.Point(184, 162)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(124, 54)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.lblTotalCinquantaCentavos
        Me.LayoutControlItem11.Location = New System.Drawing.Point(184, 216)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(124, 54)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.lblTotalUmReal
        Me.LayoutControlItem12.Location = New System.Drawing.Point(184, 270)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(124, 54)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(124, 54)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(124, 54)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.LabelControl15
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 324)
        Me.LayoutControlItem28.MaxSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(184, 71)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.lblTotalMoeda
        Me.LayoutControlItem29.Location = New System.Drawing.Point(184, 324)
        Me.LayoutControlItem29.MaxSize = New System.Drawing.Size(124, 54)
        Me.LayoutControlItem29.MinSize = New System.Drawing.Size(124, 54)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(124, 71)
        Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.LayoutControlItem19, Me.LayoutControlItem14, Me.LayoutControlItem20, Me.LayoutControlItem15, Me.LayoutControlItem21, Me.LayoutControlItem16, Me.LayoutControlItem22, Me.LayoutControlItem17, Me.LayoutControlItem23, Me.LayoutControlItem18, Me.LayoutControlItem24, Me.LayoutControlItem30, Me.LayoutControlItem31})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(550, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(314, 395)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.lblTotalDoisReais
        Me.LayoutControlItem19.Location = New System.Drawing.Point(184, 0)
        Me.LayoutControlItem19.MaxSize = New System.Drawing.Size(124, 54)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(124, 54)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(130, 54)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.lblTotalCincoReais
        Me.LayoutControlItem20.Location = New System.Drawing.Point(184, 54)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(124, 54)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(124, 54)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(130, 54)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.lblTotalDezReais
        Me.LayoutControlItem21.Location = New System.Drawing.Point(184, 108)
        Me.LayoutControlItem21.MaxSize = New System.Drawing.Size(124, 54)
        Me.LayoutControlItem21.MinSize = New System.Drawing.Size(124, 54)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(130, 54)
        Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.lblTotalVinteReais
        Me.LayoutControlItem22.Location = New System.Drawing.Point(184, 162)
        Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(124, 54)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(124, 54)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(130, 54)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.lblTotalCinquentaReais
        Me.LayoutControlItem23.Location = New System.Drawing.Point(184, 216)
        Me.LayoutControlItem23.MaxSize = New System.Drawing.Size(124, 54)
        Me.LayoutControlItem23.MinSize = New System.Drawing.Size(124, 54)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(130, 54)
        Me.LayoutControlItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.lblTotalCemReais
        Me.LayoutControlItem24.Location = New System.Drawing.Point(184, 270)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(124, 54)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(124, 54)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(130, 54)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.LabelControl17
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 324)
        Me.LayoutControlItem30.MaxSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(184, 71)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.lblTotalNotas
        Me.LayoutControlItem31.Location = New System.Drawing.Point(184, 324)
        Me.LayoutControlItem31.MaxSize = New System.Drawing.Size(124, 54)
        Me.LayoutControlItem31.MinSize = New System.Drawing.Size(124, 54)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(130, 71)
        Me.LayoutControlItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        '
        'lciTeclado
        '
        Me.lciTeclado.Control = Me.pcTeclado
        Me.lciTeclado.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciTeclado.Location = New System.Drawing.Point(308, 0)
        Me.lciTeclado.MaxSize = New System.Drawing.Size(242, 228)
        Me.lciTeclado.MinSize = New System.Drawing.Size(242, 228)
        Me.lciTeclado.Name = "lciTeclado"
        Me.lciTeclado.Size = New System.Drawing.Size(242, 228)
        Me.lciTeclado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTeclado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTeclado.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.lblTotalGeral
        Me.LayoutControlItem26.Location = New System.Drawing.Point(399, 321)
        Me.LayoutControlItem26.MaxSize = New System.Drawing.Size(0, 94)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(76, 74)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Padding = New DevExpress.XtraLayout.Utils.Padding(-2, 2, 2, 2)
        Me.LayoutControlItem26.Size = New System.Drawing.Size(151, 74)
        Me.LayoutControlItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.LabelControl14
        Me.LayoutControlItem27.Location = New System.Drawing.Point(308, 321)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(76, 17)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(91, 74)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(308, 228)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(242, 93)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'btnCalculadora
        '
        Me.btnCalculadora.AllowFocus = False
        Me.btnCalculadora.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnCalculadora.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnCalculadora.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnCalculadora.Appearance.Options.UseBackColor = True
        Me.btnCalculadora.Appearance.Options.UseFont = True
        Me.btnCalculadora.Appearance.Options.UseForeColor = True
        Me.btnCalculadora.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnCalculadora.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCalculadora.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.CalculadoraPadrao32x32
        Me.btnCalculadora.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnCalculadora.ImageOptions.ImageToTextIndent = 7
        Me.btnCalculadora.Location = New System.Drawing.Point(547, 0)
        Me.btnCalculadora.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnCalculadora.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnCalculadora.Name = "btnCalculadora"
        Me.btnCalculadora.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnCalculadora.Size = New System.Drawing.Size(70, 80)
        Me.btnCalculadora.TabIndex = 7
        Me.btnCalculadora.Text = "Calculadora" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F10)"
        '
        'lciCalculadora
        '
        Me.lciCalculadora.Control = Me.btnCalculadora
        Me.lciCalculadora.Location = New System.Drawing.Point(547, 0)
        Me.lciCalculadora.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciCalculadora.MinSize = New System.Drawing.Size(70, 80)
        Me.lciCalculadora.Name = "lciCalculadora"
        Me.lciCalculadora.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciCalculadora.Size = New System.Drawing.Size(70, 80)
        Me.lciCalculadora.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCalculadora.Tag = "btn"
        Me.lciCalculadora.TextSize = New System.Drawing.Size(0, 0)
        Me.lciCalculadora.TextVisible = False
        '
        'txtCemReais
        '
        Me.txtCemReais.BackColor = System.Drawing.Color.White
        Me.txtCemReais.Location = New System.Drawing.Point(641, 282)
        Me.txtCemReais.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCemReais.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtCemReais.MinimumSize = New System.Drawing.Size(0, 50)
        Me.txtCemReais.Name = "txtCemReais"
        Me.txtCemReais.Size = New System.Drawing.Size(101, 50)
        Me.txtCemReais.TabIndex = 21
        Me.txtCemReais.Tag = "100,00"
        '
        'txtCinquentaReais
        '
        Me.txtCinquentaReais.BackColor = System.Drawing.Color.White
        Me.txtCinquentaReais.Location = New System.Drawing.Point(641, 228)
        Me.txtCinquentaReais.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCinquentaReais.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtCinquentaReais.MinimumSize = New System.Drawing.Size(0, 50)
        Me.txtCinquentaReais.Name = "txtCinquentaReais"
        Me.txtCinquentaReais.Size = New System.Drawing.Size(101, 50)
        Me.txtCinquentaReais.TabIndex = 20
        Me.txtCinquentaReais.Tag = "50,00"
        '
        'txtVinteReais
        '
        Me.txtVinteReais.BackColor = System.Drawing.Color.White
        Me.txtVinteReais.Location = New System.Drawing.Point(641, 174)
        Me.txtVinteReais.Margin = New System.Windows.Forms.Padding(0)
        Me.txtVinteReais.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtVinteReais.MinimumSize = New System.Drawing.Size(0, 50)
        Me.txtVinteReais.Name = "txtVinteReais"
        Me.txtVinteReais.Size = New System.Drawing.Size(101, 50)
        Me.txtVinteReais.TabIndex = 19
        Me.txtVinteReais.Tag = "20,00"
        '
        'txtDezReais
        '
        Me.txtDezReais.BackColor = System.Drawing.Color.White
        Me.txtDezReais.Location = New System.Drawing.Point(641, 120)
        Me.txtDezReais.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDezReais.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtDezReais.MinimumSize = New System.Drawing.Size(0, 50)
        Me.txtDezReais.Name = "txtDezReais"
        Me.txtDezReais.Size = New System.Drawing.Size(101, 50)
        Me.txtDezReais.TabIndex = 18
        Me.txtDezReais.Tag = "10,00"
        '
        'txtCincoReais
        '
        Me.txtCincoReais.BackColor = System.Drawing.Color.White
        Me.txtCincoReais.Location = New System.Drawing.Point(641, 66)
        Me.txtCincoReais.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCincoReais.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtCincoReais.MinimumSize = New System.Drawing.Size(0, 50)
        Me.txtCincoReais.Name = "txtCincoReais"
        Me.txtCincoReais.Size = New System.Drawing.Size(101, 50)
        Me.txtCincoReais.TabIndex = 17
        Me.txtCincoReais.Tag = "5,00"
        '
        'txtDoisReais
        '
        Me.txtDoisReais.BackColor = System.Drawing.Color.White
        Me.txtDoisReais.Location = New System.Drawing.Point(641, 12)
        Me.txtDoisReais.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDoisReais.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtDoisReais.MinimumSize = New System.Drawing.Size(0, 50)
        Me.txtDoisReais.Name = "txtDoisReais"
        Me.txtDoisReais.Size = New System.Drawing.Size(101, 50)
        Me.txtDoisReais.TabIndex = 16
        Me.txtDoisReais.Tag = "2,00"
        '
        'txtUmReal
        '
        Me.txtUmReal.BackColor = System.Drawing.Color.White
        Me.txtUmReal.Location = New System.Drawing.Point(91, 282)
        Me.txtUmReal.Margin = New System.Windows.Forms.Padding(0)
        Me.txtUmReal.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtUmReal.MinimumSize = New System.Drawing.Size(0, 50)
        Me.txtUmReal.Name = "txtUmReal"
        Me.txtUmReal.Size = New System.Drawing.Size(101, 50)
        Me.txtUmReal.TabIndex = 9
        Me.txtUmReal.Tag = "1,00"
        '
        'txtCinquentaCentavos
        '
        Me.txtCinquentaCentavos.BackColor = System.Drawing.Color.White
        Me.txtCinquentaCentavos.Location = New System.Drawing.Point(91, 228)
        Me.txtCinquentaCentavos.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCinquentaCentavos.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtCinquentaCentavos.MinimumSize = New System.Drawing.Size(0, 50)
        Me.txtCinquentaCentavos.Name = "txtCinquentaCentavos"
        Me.txtCinquentaCentavos.Size = New System.Drawing.Size(101, 50)
        Me.txtCinquentaCentavos.TabIndex = 8
        Me.txtCinquentaCentavos.Tag = "0,50"
        '
        'txtVinteCincoCentavos
        '
        Me.txtVinteCincoCentavos.BackColor = System.Drawing.Color.White
        Me.txtVinteCincoCentavos.Location = New System.Drawing.Point(91, 174)
        Me.txtVinteCincoCentavos.Margin = New System.Windows.Forms.Padding(0)
        Me.txtVinteCincoCentavos.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtVinteCincoCentavos.MinimumSize = New System.Drawing.Size(0, 50)
        Me.txtVinteCincoCentavos.Name = "txtVinteCincoCentavos"
        Me.txtVinteCincoCentavos.Size = New System.Drawing.Size(101, 50)
        Me.txtVinteCincoCentavos.TabIndex = 7
        Me.txtVinteCincoCentavos.Tag = "0,25"
        '
        'txtDezCentavos
        '
        Me.txtDezCentavos.BackColor = System.Drawing.Color.White
        Me.txtDezCentavos.Location = New System.Drawing.Point(91, 120)
        Me.txtDezCentavos.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDezCentavos.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtDezCentavos.MinimumSize = New System.Drawing.Size(0, 50)
        Me.txtDezCentavos.Name = "txtDezCentavos"
        Me.txtDezCentavos.Size = New System.Drawing.Size(101, 50)
        Me.txtDezCentavos.TabIndex = 6
        Me.txtDezCentavos.Tag = "0,10"
        '
        'txtCincoCentavos
        '
        Me.txtCincoCentavos.BackColor = System.Drawing.Color.White
        Me.txtCincoCentavos.Location = New System.Drawing.Point(91, 66)
        Me.txtCincoCentavos.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCincoCentavos.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtCincoCentavos.MinimumSize = New System.Drawing.Size(0, 50)
        Me.txtCincoCentavos.Name = "txtCincoCentavos"
        Me.txtCincoCentavos.Size = New System.Drawing.Size(101, 50)
        Me.txtCincoCentavos.TabIndex = 5
        Me.txtCincoCentavos.Tag = "0,05"
        '
        'txtUmCentavo
        '
        Me.txtUmCentavo.BackColor = System.Drawing.Color.White
        Me.txtUmCentavo.Location = New System.Drawing.Point(91, 12)
        Me.txtUmCentavo.Margin = New System.Windows.Forms.Padding(0)
        Me.txtUmCentavo.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtUmCentavo.MinimumSize = New System.Drawing.Size(0, 50)
        Me.txtUmCentavo.Name = "txtUmCentavo"
        Me.txtUmCentavo.Size = New System.Drawing.Size(101, 50)
        Me.txtUmCentavo.TabIndex = 4
        Me.txtUmCentavo.Tag = "0,01"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem1.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem1.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem1.Control = Me.txtUmCentavo
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "0,01 X"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(76, 23)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem2.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem2.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem2.Control = Me.txtCincoCentavos
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "0,05 X"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(76, 23)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem3.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem3.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem3.Control = Me.txtDezCentavos
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 108)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "0,10 X"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(76, 23)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem4.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem4.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem4.Control = Me.txtVinteCincoCentavos
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 162)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "0,25 X"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(76, 23)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem5.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem5.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem5.Control = Me.txtCinquentaCentavos
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 216)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "0,50 X"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(76, 23)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem6.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem6.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem6.Control = Me.txtUmReal
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 270)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "1,00 X"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(76, 23)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem13.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LayoutControlItem13.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem13.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem13.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem13.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem13.Control = Me.txtDoisReais
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "2,00 X"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(76, 23)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem14.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LayoutControlItem14.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem14.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem14.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem14.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem14.Control = Me.txtCincoReais
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "5,00 X"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(76, 23)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem15.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LayoutControlItem15.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem15.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem15.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem15.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem15.Control = Me.txtDezReais
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 108)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Text = "10,00 X"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(76, 23)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem16.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LayoutControlItem16.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem16.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem16.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem16.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem16.Control = Me.txtVinteReais
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 162)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "20,00 X"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(76, 23)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem17.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LayoutControlItem17.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem17.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem17.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem17.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem17.Control = Me.txtCinquentaReais
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 216)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "50,00 X"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(76, 23)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem18.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LayoutControlItem18.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem18.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem18.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem18.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem18.Control = Me.txtCemReais
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 270)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(184, 54)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.Text = "100,00 X"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(76, 23)
        '
        'btnFechar
        '
        Me.btnFechar.Location = New System.Drawing.Point(814, 0)
        Me.btnFechar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFechar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnFechar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(70, 80)
        Me.btnFechar.TabIndex = 5
        '
        'tituloForm
        '
        Me.tituloForm.BackColor = System.Drawing.Color.White
        Me.tituloForm.Location = New System.Drawing.Point(-2, 0)
        Me.tituloForm.Name = "tituloForm"
        Me.tituloForm.Size = New System.Drawing.Size(816, 80)
        Me.tituloForm.TabIndex = 4
        '
        'lciTitulo
        '
        Me.lciTitulo.Control = Me.tituloForm
        Me.lciTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciTitulo.MinSize = New System.Drawing.Size(204, 24)
        Me.lciTitulo.Name = "lciTitulo"
        Me.lciTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(-2, 0, 0, 0)
        Me.lciTitulo.Size = New System.Drawing.Size(814, 80)
        Me.lciTitulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTitulo.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.Location = New System.Drawing.Point(814, 0)
        Me.lciBtnFechar.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'frm_contador_moeda
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 575)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.Controls.Add(Me.lcBaseTitulo)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_contador_moeda"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_contador_moeda"
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseTitulo.ResumeLayout(False)
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEsquerdoRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciConfirmar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnImprimir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCalculadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
