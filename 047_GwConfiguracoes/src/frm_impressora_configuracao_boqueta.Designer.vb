Partial Class frm_impressora_configuracao_boqueta
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_impressora_configuracao_boqueta))
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.chkAtivarContingencia = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDesativar = New DevExpress.XtraEditors.CheckEdit()
        Me.grdControlConfigBoqueta = New DevExpress.XtraGrid.GridControl()
        Me.grdViewConfigBoqueta = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lstLocaisImpressao = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.chkModuloMesa = New DevExpress.XtraEditors.CheckEdit()
        Me.btnSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTitulo = New DevExpress.XtraEditors.LabelControl()
        Me.lblSubTitulo = New DevExpress.XtraEditors.LabelControl()
        Me.Icone = New DevExpress.XtraEditors.SimpleButton()
        Me.chkModuloBalcao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkModuloDelivery = New DevExpress.XtraEditors.CheckEdit()
        Me.chkModuloCartao = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbComunicacaoBoqueta = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbModeloBoqueta = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbIpBoqueta = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbBipBoqueta = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbEspacamentoBoqueta = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnTestBoqueta = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbTipoComunicacaoContingencia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbModeloContingencia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbIpContingencia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbBipContingencia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbEspacamentoContingencia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbTipoComunicacaoCopia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbModeloCopia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbIpCopia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbBipCopia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbEspacamentoCopia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkAtivarCopia = New DevExpress.XtraEditors.CheckEdit()
        Me.btnNovo = New DevExpress.XtraEditors.SimpleButton()
        Me.lcGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSubtitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciIcone = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkModuloMesa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkModuloCartao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkModuloBalcao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkModuloDelivery = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLstBoxLocaisImpressao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciGrpImpressoraBoqueta = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCmbTipoComunicacaoBoqueta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbModeloBoqueta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbIpBoqueta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbBipBoqueta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbEspacamentoBoqueta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnTesteBoqueta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrpImpressoraContingencia = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCmbTipoComunicacaoContingencia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbModeloContingencia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbIpContingencia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbBipContingencia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbEspacamentoContingencia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrpImpressoraCopia = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCmbTipoComunicacaoCopia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbModeloCopia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbIpCopia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbBipCopia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbEspacamentoCopia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdConfigBoqueta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciChkDesativar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkAtivarContingencia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkAtivarCopia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnSalvar1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnSalvar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.cboColunas = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.chkAtivarContingencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDesativar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlConfigBoqueta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewConfigBoqueta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstLocaisImpressao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkModuloMesa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkModuloBalcao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkModuloDelivery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkModuloCartao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbComunicacaoBoqueta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModeloBoqueta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIpBoqueta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBipBoqueta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEspacamentoBoqueta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTipoComunicacaoContingencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModeloContingencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIpContingencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBipContingencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEspacamentoContingencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTipoComunicacaoCopia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModeloCopia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIpCopia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBipCopia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEspacamentoCopia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAtivarCopia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSubtitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciIcone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkModuloMesa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkModuloCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkModuloBalcao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkModuloDelivery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLstBoxLocaisImpressao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrpImpressoraBoqueta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbTipoComunicacaoBoqueta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbModeloBoqueta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbIpBoqueta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbBipBoqueta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbEspacamentoBoqueta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnTesteBoqueta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrpImpressoraContingencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbTipoComunicacaoContingencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbModeloContingencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbIpContingencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbBipContingencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbEspacamentoContingencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrpImpressoraCopia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbTipoComunicacaoCopia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbModeloCopia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbIpCopia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbBipCopia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbEspacamentoCopia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdConfigBoqueta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkDesativar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkAtivarContingencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkAtivarCopia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnSalvar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnSalvar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColunas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.cboColunas)
        Me.lcBase.Controls.Add(Me.chkAtivarContingencia)
        Me.lcBase.Controls.Add(Me.chkDesativar)
        Me.lcBase.Controls.Add(Me.grdControlConfigBoqueta)
        Me.lcBase.Controls.Add(Me.lstLocaisImpressao)
        Me.lcBase.Controls.Add(Me.chkModuloMesa)
        Me.lcBase.Controls.Add(Me.btnSalvar)
        Me.lcBase.Controls.Add(Me.lblTitulo)
        Me.lcBase.Controls.Add(Me.lblSubTitulo)
        Me.lcBase.Controls.Add(Me.Icone)
        Me.lcBase.Controls.Add(Me.chkModuloBalcao)
        Me.lcBase.Controls.Add(Me.chkModuloDelivery)
        Me.lcBase.Controls.Add(Me.chkModuloCartao)
        Me.lcBase.Controls.Add(Me.cmbComunicacaoBoqueta)
        Me.lcBase.Controls.Add(Me.cmbModeloBoqueta)
        Me.lcBase.Controls.Add(Me.cmbIpBoqueta)
        Me.lcBase.Controls.Add(Me.cmbBipBoqueta)
        Me.lcBase.Controls.Add(Me.cmbEspacamentoBoqueta)
        Me.lcBase.Controls.Add(Me.btnTestBoqueta)
        Me.lcBase.Controls.Add(Me.cmbTipoComunicacaoContingencia)
        Me.lcBase.Controls.Add(Me.cmbModeloContingencia)
        Me.lcBase.Controls.Add(Me.cmbIpContingencia)
        Me.lcBase.Controls.Add(Me.cmbBipContingencia)
        Me.lcBase.Controls.Add(Me.cmbEspacamentoContingencia)
        Me.lcBase.Controls.Add(Me.cmbTipoComunicacaoCopia)
        Me.lcBase.Controls.Add(Me.cmbModeloCopia)
        Me.lcBase.Controls.Add(Me.cmbIpCopia)
        Me.lcBase.Controls.Add(Me.cmbBipCopia)
        Me.lcBase.Controls.Add(Me.cmbEspacamentoCopia)
        Me.lcBase.Controls.Add(Me.chkAtivarCopia)
        Me.lcBase.Controls.Add(Me.btnNovo)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 0)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrpBase
        Me.lcBase.Size = New System.Drawing.Size(1008, 661)
        Me.lcBase.TabIndex = 0
        Me.lcBase.Text = "LayoutControl1"
        '
        'chkAtivarContingencia
        '
        Me.chkAtivarContingencia.Location = New System.Drawing.Point(12, 301)
        Me.chkAtivarContingencia.Name = "chkAtivarContingencia"
        Me.chkAtivarContingencia.Properties.Caption = "Ativar Contingência"
        Me.chkAtivarContingencia.Size = New System.Drawing.Size(200, 19)
        Me.chkAtivarContingencia.TabIndex = 233
        '
        'chkDesativar
        '
        Me.chkDesativar.Location = New System.Drawing.Point(308, 85)
        Me.chkDesativar.Name = "chkDesativar"
        Me.chkDesativar.Properties.Caption = "Desativar"
        Me.chkDesativar.Size = New System.Drawing.Size(70, 19)
        Me.chkDesativar.TabIndex = 232
        '
        'grdControlConfigBoqueta
        '
        Me.grdControlConfigBoqueta.Location = New System.Drawing.Point(12, 537)
        Me.grdControlConfigBoqueta.MainView = Me.grdViewConfigBoqueta
        Me.grdControlConfigBoqueta.Name = "grdControlConfigBoqueta"
        Me.grdControlConfigBoqueta.Size = New System.Drawing.Size(984, 112)
        Me.grdControlConfigBoqueta.TabIndex = 231
        Me.grdControlConfigBoqueta.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewConfigBoqueta})
        '
        'grdViewConfigBoqueta
        '
        Me.grdViewConfigBoqueta.GridControl = Me.grdControlConfigBoqueta
        Me.grdViewConfigBoqueta.Name = "grdViewConfigBoqueta"
        Me.grdViewConfigBoqueta.OptionsView.ShowGroupPanel = False
        '
        'lstLocaisImpressao
        '
        Me.lstLocaisImpressao.CheckOnClick = True
        Me.lstLocaisImpressao.Location = New System.Drawing.Point(12, 124)
        Me.lstLocaisImpressao.Name = "lstLocaisImpressao"
        Me.lstLocaisImpressao.Size = New System.Drawing.Size(257, 86)
        Me.lstLocaisImpressao.TabIndex = 230
        '
        'chkModuloMesa
        '
        Me.chkModuloMesa.Location = New System.Drawing.Point(12, 85)
        Me.chkModuloMesa.Name = "chkModuloMesa"
        Me.chkModuloMesa.Properties.Caption = "Mesa"
        Me.chkModuloMesa.Size = New System.Drawing.Size(70, 19)
        Me.chkModuloMesa.TabIndex = 229
        '
        'btnSalvar
        '
        Me.btnSalvar.ImageOptions.Image = My.Resources.Resources.save_32x32
        Me.btnSalvar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSalvar.Location = New System.Drawing.Point(692, 12)
        Me.btnSalvar.LookAndFeel.SkinName = "McSkin"
        Me.btnSalvar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(150, 40)
        Me.btnSalvar.TabIndex = 228
        Me.btnSalvar.Text = "Salvar"
        '
        'lblTitulo
        '
        Me.lblTitulo.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.lblTitulo.Appearance.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.lblTitulo.Appearance.Options.UseFont = True
        Me.lblTitulo.Appearance.Options.UseForeColor = True
        Me.lblTitulo.Location = New System.Drawing.Point(56, 20)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(139, 28)
        Me.lblTitulo.TabIndex = 25
        Me.lblTitulo.Text = "Impressoras |"
        '
        'lblSubTitulo
        '
        Me.lblSubTitulo.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.lblSubTitulo.Appearance.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblSubTitulo.Appearance.Options.UseFont = True
        Me.lblSubTitulo.Appearance.Options.UseForeColor = True
        Me.lblSubTitulo.Location = New System.Drawing.Point(199, 20)
        Me.lblSubTitulo.Name = "lblSubTitulo"
        Me.lblSubTitulo.Size = New System.Drawing.Size(223, 28)
        Me.lblSubTitulo.TabIndex = 26
        Me.lblSubTitulo.Text = "Configuração Boqueta"
        '
        'Icone
        '
        Me.Icone.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Icone.Enabled = False
        Me.Icone.ImageOptions.Image = CType(resources.GetObject("Icone.ImageOptions.Image"), System.Drawing.Image)
        Me.Icone.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.Icone.Location = New System.Drawing.Point(12, 15)
        Me.Icone.LookAndFeel.SkinName = "McSkin"
        Me.Icone.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Icone.MaximumSize = New System.Drawing.Size(40, 40)
        Me.Icone.MinimumSize = New System.Drawing.Size(40, 40)
        Me.Icone.Name = "Icone"
        Me.Icone.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Icone.Size = New System.Drawing.Size(40, 40)
        Me.Icone.TabIndex = 227
        '
        'chkModuloBalcao
        '
        Me.chkModuloBalcao.Location = New System.Drawing.Point(160, 85)
        Me.chkModuloBalcao.Name = "chkModuloBalcao"
        Me.chkModuloBalcao.Properties.Caption = "Balcão"
        Me.chkModuloBalcao.Size = New System.Drawing.Size(70, 19)
        Me.chkModuloBalcao.TabIndex = 229
        '
        'chkModuloDelivery
        '
        Me.chkModuloDelivery.Location = New System.Drawing.Point(234, 85)
        Me.chkModuloDelivery.Name = "chkModuloDelivery"
        Me.chkModuloDelivery.Properties.Caption = "Delivery"
        Me.chkModuloDelivery.Size = New System.Drawing.Size(70, 19)
        Me.chkModuloDelivery.TabIndex = 229
        '
        'chkModuloCartao
        '
        Me.chkModuloCartao.Location = New System.Drawing.Point(86, 85)
        Me.chkModuloCartao.Name = "chkModuloCartao"
        Me.chkModuloCartao.Properties.Caption = "Cartão"
        Me.chkModuloCartao.Size = New System.Drawing.Size(70, 19)
        Me.chkModuloCartao.TabIndex = 229
        '
        'cmbComunicacaoBoqueta
        '
        Me.cmbComunicacaoBoqueta.EnterMoveNextControl = True
        Me.cmbComunicacaoBoqueta.Location = New System.Drawing.Point(24, 260)
        Me.cmbComunicacaoBoqueta.MaximumSize = New System.Drawing.Size(145, 0)
        Me.cmbComunicacaoBoqueta.Name = "cmbComunicacaoBoqueta"
        Me.cmbComunicacaoBoqueta.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbComunicacaoBoqueta.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbComunicacaoBoqueta.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbComunicacaoBoqueta.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbComunicacaoBoqueta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbComunicacaoBoqueta.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbComunicacaoBoqueta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbComunicacaoBoqueta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbComunicacaoBoqueta.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbComunicacaoBoqueta.Size = New System.Drawing.Size(138, 20)
        Me.cmbComunicacaoBoqueta.TabIndex = 6
        '
        'cmbModeloBoqueta
        '
        Me.cmbModeloBoqueta.EnterMoveNextControl = True
        Me.cmbModeloBoqueta.Location = New System.Drawing.Point(166, 260)
        Me.cmbModeloBoqueta.MaximumSize = New System.Drawing.Size(142, 0)
        Me.cmbModeloBoqueta.Name = "cmbModeloBoqueta"
        Me.cmbModeloBoqueta.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbModeloBoqueta.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbModeloBoqueta.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbModeloBoqueta.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbModeloBoqueta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbModeloBoqueta.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbModeloBoqueta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbModeloBoqueta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbModeloBoqueta.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbModeloBoqueta.Size = New System.Drawing.Size(142, 20)
        Me.cmbModeloBoqueta.TabIndex = 7
        '
        'cmbIpBoqueta
        '
        Me.cmbIpBoqueta.EnterMoveNextControl = True
        Me.cmbIpBoqueta.Location = New System.Drawing.Point(318, 260)
        Me.cmbIpBoqueta.MaximumSize = New System.Drawing.Size(150, 0)
        Me.cmbIpBoqueta.Name = "cmbIpBoqueta"
        Me.cmbIpBoqueta.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbIpBoqueta.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbIpBoqueta.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbIpBoqueta.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbIpBoqueta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbIpBoqueta.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbIpBoqueta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbIpBoqueta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbIpBoqueta.Size = New System.Drawing.Size(150, 20)
        Me.cmbIpBoqueta.TabIndex = 8
        '
        'cmbBipBoqueta
        '
        Me.cmbBipBoqueta.EnterMoveNextControl = True
        Me.cmbBipBoqueta.Location = New System.Drawing.Point(478, 260)
        Me.cmbBipBoqueta.MaximumSize = New System.Drawing.Size(70, 0)
        Me.cmbBipBoqueta.Name = "cmbBipBoqueta"
        Me.cmbBipBoqueta.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbBipBoqueta.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbBipBoqueta.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbBipBoqueta.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmbBipBoqueta.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbBipBoqueta.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbBipBoqueta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbBipBoqueta.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbBipBoqueta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbBipBoqueta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBipBoqueta.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBipBoqueta.Size = New System.Drawing.Size(70, 20)
        Me.cmbBipBoqueta.TabIndex = 9
        '
        'cmbEspacamentoBoqueta
        '
        Me.cmbEspacamentoBoqueta.EnterMoveNextControl = True
        Me.cmbEspacamentoBoqueta.Location = New System.Drawing.Point(558, 260)
        Me.cmbEspacamentoBoqueta.MaximumSize = New System.Drawing.Size(80, 0)
        Me.cmbEspacamentoBoqueta.Name = "cmbEspacamentoBoqueta"
        Me.cmbEspacamentoBoqueta.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbEspacamentoBoqueta.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbEspacamentoBoqueta.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbEspacamentoBoqueta.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmbEspacamentoBoqueta.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbEspacamentoBoqueta.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbEspacamentoBoqueta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbEspacamentoBoqueta.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbEspacamentoBoqueta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbEspacamentoBoqueta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbEspacamentoBoqueta.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbEspacamentoBoqueta.Size = New System.Drawing.Size(80, 20)
        Me.cmbEspacamentoBoqueta.TabIndex = 10
        '
        'btnTestBoqueta
        '
        Me.btnTestBoqueta.ImageOptions.Image = CType(resources.GetObject("btnTestBoqueta.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTestBoqueta.Location = New System.Drawing.Point(712, 244)
        Me.btnTestBoqueta.LookAndFeel.SkinName = "McSkin"
        Me.btnTestBoqueta.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnTestBoqueta.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnTestBoqueta.MinimumSize = New System.Drawing.Size(40, 40)
        Me.btnTestBoqueta.Name = "btnTestBoqueta"
        Me.btnTestBoqueta.Size = New System.Drawing.Size(40, 40)
        Me.btnTestBoqueta.TabIndex = 201
        '
        'cmbTipoComunicacaoContingencia
        '
        Me.cmbTipoComunicacaoContingencia.EnterMoveNextControl = True
        Me.cmbTipoComunicacaoContingencia.Location = New System.Drawing.Point(24, 370)
        Me.cmbTipoComunicacaoContingencia.MaximumSize = New System.Drawing.Size(145, 0)
        Me.cmbTipoComunicacaoContingencia.Name = "cmbTipoComunicacaoContingencia"
        Me.cmbTipoComunicacaoContingencia.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbTipoComunicacaoContingencia.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbTipoComunicacaoContingencia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbTipoComunicacaoContingencia.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbTipoComunicacaoContingencia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbTipoComunicacaoContingencia.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbTipoComunicacaoContingencia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbTipoComunicacaoContingencia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTipoComunicacaoContingencia.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbTipoComunicacaoContingencia.Size = New System.Drawing.Size(145, 20)
        Me.cmbTipoComunicacaoContingencia.TabIndex = 6
        '
        'cmbModeloContingencia
        '
        Me.cmbModeloContingencia.EnterMoveNextControl = True
        Me.cmbModeloContingencia.Location = New System.Drawing.Point(208, 370)
        Me.cmbModeloContingencia.MaximumSize = New System.Drawing.Size(142, 0)
        Me.cmbModeloContingencia.Name = "cmbModeloContingencia"
        Me.cmbModeloContingencia.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbModeloContingencia.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbModeloContingencia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbModeloContingencia.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbModeloContingencia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbModeloContingencia.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbModeloContingencia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbModeloContingencia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbModeloContingencia.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbModeloContingencia.Size = New System.Drawing.Size(142, 20)
        Me.cmbModeloContingencia.TabIndex = 7
        '
        'cmbIpContingencia
        '
        Me.cmbIpContingencia.EnterMoveNextControl = True
        Me.cmbIpContingencia.Location = New System.Drawing.Point(360, 370)
        Me.cmbIpContingencia.MaximumSize = New System.Drawing.Size(150, 0)
        Me.cmbIpContingencia.Name = "cmbIpContingencia"
        Me.cmbIpContingencia.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbIpContingencia.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbIpContingencia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbIpContingencia.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbIpContingencia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbIpContingencia.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbIpContingencia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbIpContingencia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbIpContingencia.Size = New System.Drawing.Size(150, 20)
        Me.cmbIpContingencia.TabIndex = 8
        '
        'cmbBipContingencia
        '
        Me.cmbBipContingencia.EnterMoveNextControl = True
        Me.cmbBipContingencia.Location = New System.Drawing.Point(520, 370)
        Me.cmbBipContingencia.MaximumSize = New System.Drawing.Size(70, 0)
        Me.cmbBipContingencia.Name = "cmbBipContingencia"
        Me.cmbBipContingencia.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbBipContingencia.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbBipContingencia.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbBipContingencia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmbBipContingencia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbBipContingencia.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbBipContingencia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbBipContingencia.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbBipContingencia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbBipContingencia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBipContingencia.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBipContingencia.Size = New System.Drawing.Size(70, 20)
        Me.cmbBipContingencia.TabIndex = 9
        '
        'cmbEspacamentoContingencia
        '
        Me.cmbEspacamentoContingencia.EnterMoveNextControl = True
        Me.cmbEspacamentoContingencia.Location = New System.Drawing.Point(604, 370)
        Me.cmbEspacamentoContingencia.MaximumSize = New System.Drawing.Size(80, 0)
        Me.cmbEspacamentoContingencia.Name = "cmbEspacamentoContingencia"
        Me.cmbEspacamentoContingencia.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbEspacamentoContingencia.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbEspacamentoContingencia.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbEspacamentoContingencia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmbEspacamentoContingencia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbEspacamentoContingencia.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbEspacamentoContingencia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbEspacamentoContingencia.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbEspacamentoContingencia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbEspacamentoContingencia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbEspacamentoContingencia.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbEspacamentoContingencia.Size = New System.Drawing.Size(80, 20)
        Me.cmbEspacamentoContingencia.TabIndex = 10
        '
        'cmbTipoComunicacaoCopia
        '
        Me.cmbTipoComunicacaoCopia.EnterMoveNextControl = True
        Me.cmbTipoComunicacaoCopia.Location = New System.Drawing.Point(24, 480)
        Me.cmbTipoComunicacaoCopia.MaximumSize = New System.Drawing.Size(145, 0)
        Me.cmbTipoComunicacaoCopia.Name = "cmbTipoComunicacaoCopia"
        Me.cmbTipoComunicacaoCopia.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbTipoComunicacaoCopia.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbTipoComunicacaoCopia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbTipoComunicacaoCopia.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbTipoComunicacaoCopia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbTipoComunicacaoCopia.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbTipoComunicacaoCopia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbTipoComunicacaoCopia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTipoComunicacaoCopia.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbTipoComunicacaoCopia.Size = New System.Drawing.Size(145, 20)
        Me.cmbTipoComunicacaoCopia.TabIndex = 6
        '
        'cmbModeloCopia
        '
        Me.cmbModeloCopia.EnterMoveNextControl = True
        Me.cmbModeloCopia.Location = New System.Drawing.Point(208, 480)
        Me.cmbModeloCopia.MaximumSize = New System.Drawing.Size(142, 0)
        Me.cmbModeloCopia.Name = "cmbModeloCopia"
        Me.cmbModeloCopia.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbModeloCopia.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbModeloCopia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbModeloCopia.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbModeloCopia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbModeloCopia.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbModeloCopia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbModeloCopia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbModeloCopia.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbModeloCopia.Size = New System.Drawing.Size(142, 20)
        Me.cmbModeloCopia.TabIndex = 7
        '
        'cmbIpCopia
        '
        Me.cmbIpCopia.EnterMoveNextControl = True
        Me.cmbIpCopia.Location = New System.Drawing.Point(360, 480)
        Me.cmbIpCopia.MaximumSize = New System.Drawing.Size(150, 0)
        Me.cmbIpCopia.Name = "cmbIpCopia"
        Me.cmbIpCopia.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbIpCopia.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbIpCopia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbIpCopia.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbIpCopia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbIpCopia.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbIpCopia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbIpCopia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbIpCopia.Size = New System.Drawing.Size(150, 20)
        Me.cmbIpCopia.TabIndex = 8
        '
        'cmbBipCopia
        '
        Me.cmbBipCopia.EnterMoveNextControl = True
        Me.cmbBipCopia.Location = New System.Drawing.Point(520, 480)
        Me.cmbBipCopia.MaximumSize = New System.Drawing.Size(70, 0)
        Me.cmbBipCopia.Name = "cmbBipCopia"
        Me.cmbBipCopia.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbBipCopia.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbBipCopia.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbBipCopia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmbBipCopia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbBipCopia.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbBipCopia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbBipCopia.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbBipCopia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbBipCopia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBipCopia.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBipCopia.Size = New System.Drawing.Size(70, 20)
        Me.cmbBipCopia.TabIndex = 9
        '
        'cmbEspacamentoCopia
        '
        Me.cmbEspacamentoCopia.EnterMoveNextControl = True
        Me.cmbEspacamentoCopia.Location = New System.Drawing.Point(604, 480)
        Me.cmbEspacamentoCopia.MaximumSize = New System.Drawing.Size(80, 0)
        Me.cmbEspacamentoCopia.Name = "cmbEspacamentoCopia"
        Me.cmbEspacamentoCopia.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbEspacamentoCopia.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbEspacamentoCopia.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbEspacamentoCopia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmbEspacamentoCopia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbEspacamentoCopia.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbEspacamentoCopia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbEspacamentoCopia.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbEspacamentoCopia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbEspacamentoCopia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbEspacamentoCopia.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbEspacamentoCopia.Size = New System.Drawing.Size(80, 20)
        Me.cmbEspacamentoCopia.TabIndex = 10
        '
        'chkAtivarCopia
        '
        Me.chkAtivarCopia.Location = New System.Drawing.Point(12, 411)
        Me.chkAtivarCopia.Name = "chkAtivarCopia"
        Me.chkAtivarCopia.Properties.Caption = "Ativar Cópia"
        Me.chkAtivarCopia.Size = New System.Drawing.Size(100, 19)
        Me.chkAtivarCopia.TabIndex = 233
        '
        'btnNovo
        '
        Me.btnNovo.ImageOptions.Image = CType(resources.GetObject("btnNovo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNovo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnNovo.Location = New System.Drawing.Point(846, 12)
        Me.btnNovo.LookAndFeel.SkinName = "McSkin"
        Me.btnNovo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.Size = New System.Drawing.Size(150, 40)
        Me.btnNovo.TabIndex = 228
        Me.btnNovo.Text = "Novo"
        '
        'lcGrpBase
        '
        Me.lcGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBase.GroupBordersVisible = False
        Me.lcGrpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTitulo, Me.lciSubtitulo, Me.EmptySpaceItem6, Me.lciIcone, Me.lciChkModuloMesa, Me.lciChkModuloCartao, Me.lciChkModuloBalcao, Me.lciChkModuloDelivery, Me.lciLstBoxLocaisImpressao, Me.EmptySpaceItem1, Me.lciGrpImpressoraBoqueta, Me.lciGrpImpressoraContingencia, Me.lciGrpImpressoraCopia, Me.lciGrdConfigBoqueta, Me.EmptySpaceItem3, Me.lciChkDesativar, Me.lciChkAtivarContingencia, Me.lciChkAtivarCopia, Me.lciBtnSalvar1, Me.lciBtnSalvar})
        Me.lcGrpBase.Name = "Root"
        Me.lcGrpBase.Size = New System.Drawing.Size(1008, 661)
        Me.lcGrpBase.TextVisible = False
        '
        'lciTitulo
        '
        Me.lciTitulo.Control = Me.lblTitulo
        Me.lciTitulo.CustomizationFormText = "LayoutControlItem7"
        Me.lciTitulo.Location = New System.Drawing.Point(44, 0)
        Me.lciTitulo.Name = "lciTitulo"
        Me.lciTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.lciTitulo.Size = New System.Drawing.Size(143, 53)
        Me.lciTitulo.Text = "LayoutControlItem7"
        Me.lciTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTitulo.TextVisible = False
        '
        'lciSubtitulo
        '
        Me.lciSubtitulo.Control = Me.lblSubTitulo
        Me.lciSubtitulo.CustomizationFormText = "LayoutControlItem6"
        Me.lciSubtitulo.Location = New System.Drawing.Point(187, 0)
        Me.lciSubtitulo.Name = "lciSubtitulo"
        Me.lciSubtitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.lciSubtitulo.Size = New System.Drawing.Size(227, 53)
        Me.lciSubtitulo.Text = "LayoutControlItem6"
        Me.lciSubtitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciSubtitulo.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(414, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(266, 53)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciIcone
        '
        Me.lciIcone.Control = Me.Icone
        Me.lciIcone.CustomizationFormText = "LayoutControlItem8"
        Me.lciIcone.Location = New System.Drawing.Point(0, 0)
        Me.lciIcone.Name = "lciIcone"
        Me.lciIcone.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.lciIcone.Size = New System.Drawing.Size(44, 53)
        Me.lciIcone.Text = "LayoutControlItem8"
        Me.lciIcone.TextSize = New System.Drawing.Size(0, 0)
        Me.lciIcone.TextVisible = False
        '
        'lciChkModuloMesa
        '
        Me.lciChkModuloMesa.Control = Me.chkModuloMesa
        Me.lciChkModuloMesa.Location = New System.Drawing.Point(0, 73)
        Me.lciChkModuloMesa.MaxSize = New System.Drawing.Size(74, 0)
        Me.lciChkModuloMesa.MinSize = New System.Drawing.Size(74, 23)
        Me.lciChkModuloMesa.Name = "lciChkModuloMesa"
        Me.lciChkModuloMesa.Size = New System.Drawing.Size(74, 23)
        Me.lciChkModuloMesa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkModuloMesa.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkModuloMesa.TextVisible = False
        '
        'lciChkModuloCartao
        '
        Me.lciChkModuloCartao.Control = Me.chkModuloCartao
        Me.lciChkModuloCartao.CustomizationFormText = "LayoutControlItem1"
        Me.lciChkModuloCartao.Location = New System.Drawing.Point(74, 73)
        Me.lciChkModuloCartao.MaxSize = New System.Drawing.Size(74, 0)
        Me.lciChkModuloCartao.MinSize = New System.Drawing.Size(74, 23)
        Me.lciChkModuloCartao.Name = "lciChkModuloCartao"
        Me.lciChkModuloCartao.Size = New System.Drawing.Size(74, 23)
        Me.lciChkModuloCartao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkModuloCartao.Text = "LayoutControlItem1"
        Me.lciChkModuloCartao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkModuloCartao.TextVisible = False
        '
        'lciChkModuloBalcao
        '
        Me.lciChkModuloBalcao.Control = Me.chkModuloBalcao
        Me.lciChkModuloBalcao.CustomizationFormText = "LayoutControlItem1"
        Me.lciChkModuloBalcao.Location = New System.Drawing.Point(148, 73)
        Me.lciChkModuloBalcao.MaxSize = New System.Drawing.Size(74, 0)
        Me.lciChkModuloBalcao.MinSize = New System.Drawing.Size(74, 23)
        Me.lciChkModuloBalcao.Name = "lciChkModuloBalcao"
        Me.lciChkModuloBalcao.Size = New System.Drawing.Size(74, 23)
        Me.lciChkModuloBalcao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkModuloBalcao.Text = "LayoutControlItem1"
        Me.lciChkModuloBalcao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkModuloBalcao.TextVisible = False
        '
        'lciChkModuloDelivery
        '
        Me.lciChkModuloDelivery.Control = Me.chkModuloDelivery
        Me.lciChkModuloDelivery.CustomizationFormText = "LayoutControlItem1"
        Me.lciChkModuloDelivery.Location = New System.Drawing.Point(222, 73)
        Me.lciChkModuloDelivery.MaxSize = New System.Drawing.Size(74, 0)
        Me.lciChkModuloDelivery.MinSize = New System.Drawing.Size(74, 23)
        Me.lciChkModuloDelivery.Name = "lciChkModuloDelivery"
        Me.lciChkModuloDelivery.Size = New System.Drawing.Size(74, 23)
        Me.lciChkModuloDelivery.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkModuloDelivery.Text = "LayoutControlItem1"
        Me.lciChkModuloDelivery.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkModuloDelivery.TextVisible = False
        '
        'lciLstBoxLocaisImpressao
        '
        Me.lciLstBoxLocaisImpressao.Control = Me.lstLocaisImpressao
        Me.lciLstBoxLocaisImpressao.Location = New System.Drawing.Point(0, 96)
        Me.lciLstBoxLocaisImpressao.MaxSize = New System.Drawing.Size(261, 106)
        Me.lciLstBoxLocaisImpressao.MinSize = New System.Drawing.Size(261, 106)
        Me.lciLstBoxLocaisImpressao.Name = "lciLstBoxLocaisImpressao"
        Me.lciLstBoxLocaisImpressao.Size = New System.Drawing.Size(261, 106)
        Me.lciLstBoxLocaisImpressao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLstBoxLocaisImpressao.Text = "Setores de Impressão"
        Me.lciLstBoxLocaisImpressao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciLstBoxLocaisImpressao.TextSize = New System.Drawing.Size(120, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(261, 96)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(727, 106)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciGrpImpressoraBoqueta
        '
        Me.lciGrpImpressoraBoqueta.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCmbTipoComunicacaoBoqueta, Me.lciCmbModeloBoqueta, Me.lciCmbIpBoqueta, Me.lciCmbBipBoqueta, Me.lciCmbEspacamentoBoqueta, Me.lciBtnTesteBoqueta, Me.LayoutControlItem1})
        Me.lciGrpImpressoraBoqueta.Location = New System.Drawing.Point(0, 202)
        Me.lciGrpImpressoraBoqueta.Name = "lciGrpImpressoraBoqueta"
        Me.lciGrpImpressoraBoqueta.Size = New System.Drawing.Size(988, 87)
        Me.lciGrpImpressoraBoqueta.Text = "Impressora Boqueta"
        '
        'lciCmbTipoComunicacaoBoqueta
        '
        Me.lciCmbTipoComunicacaoBoqueta.Control = Me.cmbComunicacaoBoqueta
        Me.lciCmbTipoComunicacaoBoqueta.CustomizationFormText = "Tipo de Comunicação"
        Me.lciCmbTipoComunicacaoBoqueta.Location = New System.Drawing.Point(0, 0)
        Me.lciCmbTipoComunicacaoBoqueta.MaxSize = New System.Drawing.Size(184, 45)
        Me.lciCmbTipoComunicacaoBoqueta.MinSize = New System.Drawing.Size(142, 45)
        Me.lciCmbTipoComunicacaoBoqueta.Name = "lciCmbTipoComunicacaoBoqueta"
        Me.lciCmbTipoComunicacaoBoqueta.Size = New System.Drawing.Size(142, 45)
        Me.lciCmbTipoComunicacaoBoqueta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbTipoComunicacaoBoqueta.Text = "Tipo de Comunicação"
        Me.lciCmbTipoComunicacaoBoqueta.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbTipoComunicacaoBoqueta.TextSize = New System.Drawing.Size(120, 13)
        '
        'lciCmbModeloBoqueta
        '
        Me.lciCmbModeloBoqueta.Control = Me.cmbModeloBoqueta
        Me.lciCmbModeloBoqueta.CustomizationFormText = "Modelo da Impressora"
        Me.lciCmbModeloBoqueta.Location = New System.Drawing.Point(142, 0)
        Me.lciCmbModeloBoqueta.MaxSize = New System.Drawing.Size(152, 0)
        Me.lciCmbModeloBoqueta.MinSize = New System.Drawing.Size(152, 40)
        Me.lciCmbModeloBoqueta.Name = "lciCmbModeloBoqueta"
        Me.lciCmbModeloBoqueta.Size = New System.Drawing.Size(152, 45)
        Me.lciCmbModeloBoqueta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbModeloBoqueta.Text = "Modelo da Impressora"
        Me.lciCmbModeloBoqueta.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbModeloBoqueta.TextSize = New System.Drawing.Size(120, 13)
        '
        'lciCmbIpBoqueta
        '
        Me.lciCmbIpBoqueta.Control = Me.cmbIpBoqueta
        Me.lciCmbIpBoqueta.CustomizationFormText = "Endereço IP / Porta COM"
        Me.lciCmbIpBoqueta.Location = New System.Drawing.Point(294, 0)
        Me.lciCmbIpBoqueta.MaxSize = New System.Drawing.Size(160, 0)
        Me.lciCmbIpBoqueta.MinSize = New System.Drawing.Size(160, 40)
        Me.lciCmbIpBoqueta.Name = "lciCmbIpBoqueta"
        Me.lciCmbIpBoqueta.Size = New System.Drawing.Size(160, 45)
        Me.lciCmbIpBoqueta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbIpBoqueta.Text = "Endereço IP / Porta COM"
        Me.lciCmbIpBoqueta.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbIpBoqueta.TextSize = New System.Drawing.Size(120, 13)
        '
        'lciCmbBipBoqueta
        '
        Me.lciCmbBipBoqueta.Control = Me.cmbBipBoqueta
        Me.lciCmbBipBoqueta.CustomizationFormText = "Bip"
        Me.lciCmbBipBoqueta.Location = New System.Drawing.Point(454, 0)
        Me.lciCmbBipBoqueta.MaxSize = New System.Drawing.Size(84, 0)
        Me.lciCmbBipBoqueta.MinSize = New System.Drawing.Size(80, 40)
        Me.lciCmbBipBoqueta.Name = "lciCmbBipBoqueta"
        Me.lciCmbBipBoqueta.Size = New System.Drawing.Size(80, 45)
        Me.lciCmbBipBoqueta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbBipBoqueta.Text = "Bip"
        Me.lciCmbBipBoqueta.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbBipBoqueta.TextSize = New System.Drawing.Size(120, 13)
        '
        'lciCmbEspacamentoBoqueta
        '
        Me.lciCmbEspacamentoBoqueta.Control = Me.cmbEspacamentoBoqueta
        Me.lciCmbEspacamentoBoqueta.CustomizationFormText = "Espaçamento"
        Me.lciCmbEspacamentoBoqueta.Location = New System.Drawing.Point(534, 0)
        Me.lciCmbEspacamentoBoqueta.MaxSize = New System.Drawing.Size(90, 0)
        Me.lciCmbEspacamentoBoqueta.MinSize = New System.Drawing.Size(90, 40)
        Me.lciCmbEspacamentoBoqueta.Name = "lciCmbEspacamentoBoqueta"
        Me.lciCmbEspacamentoBoqueta.Size = New System.Drawing.Size(90, 45)
        Me.lciCmbEspacamentoBoqueta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbEspacamentoBoqueta.Text = "Espaçamento"
        Me.lciCmbEspacamentoBoqueta.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbEspacamentoBoqueta.TextSize = New System.Drawing.Size(120, 13)
        '
        'lciBtnTesteBoqueta
        '
        Me.lciBtnTesteBoqueta.Control = Me.btnTestBoqueta
        Me.lciBtnTesteBoqueta.CustomizationFormText = "LayoutControlItem18"
        Me.lciBtnTesteBoqueta.Location = New System.Drawing.Point(688, 0)
        Me.lciBtnTesteBoqueta.MinSize = New System.Drawing.Size(44, 44)
        Me.lciBtnTesteBoqueta.Name = "lciBtnTesteBoqueta"
        Me.lciBtnTesteBoqueta.Size = New System.Drawing.Size(276, 45)
        Me.lciBtnTesteBoqueta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnTesteBoqueta.Text = "LayoutControlItem18"
        Me.lciBtnTesteBoqueta.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnTesteBoqueta.TextVisible = False
        '
        'lciGrpImpressoraContingencia
        '
        Me.lciGrpImpressoraContingencia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCmbTipoComunicacaoContingencia, Me.lciCmbModeloContingencia, Me.lciCmbIpContingencia, Me.lciCmbBipContingencia, Me.lciCmbEspacamentoContingencia})
        Me.lciGrpImpressoraContingencia.Location = New System.Drawing.Point(0, 312)
        Me.lciGrpImpressoraContingencia.Name = "lciGrpImpressoraContingencia"
        Me.lciGrpImpressoraContingencia.Size = New System.Drawing.Size(988, 87)
        Me.lciGrpImpressoraContingencia.Text = "Contingencia"
        '
        'lciCmbTipoComunicacaoContingencia
        '
        Me.lciCmbTipoComunicacaoContingencia.Control = Me.cmbTipoComunicacaoContingencia
        Me.lciCmbTipoComunicacaoContingencia.CustomizationFormText = "Tipo de Comunicação"
        Me.lciCmbTipoComunicacaoContingencia.Location = New System.Drawing.Point(0, 0)
        Me.lciCmbTipoComunicacaoContingencia.MaxSize = New System.Drawing.Size(184, 45)
        Me.lciCmbTipoComunicacaoContingencia.MinSize = New System.Drawing.Size(142, 45)
        Me.lciCmbTipoComunicacaoContingencia.Name = "lciCmbTipoComunicacaoContingencia"
        Me.lciCmbTipoComunicacaoContingencia.Size = New System.Drawing.Size(184, 45)
        Me.lciCmbTipoComunicacaoContingencia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbTipoComunicacaoContingencia.Text = "Tipo de Comunicação"
        Me.lciCmbTipoComunicacaoContingencia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbTipoComunicacaoContingencia.TextSize = New System.Drawing.Size(120, 13)
        '
        'lciCmbModeloContingencia
        '
        Me.lciCmbModeloContingencia.Control = Me.cmbModeloContingencia
        Me.lciCmbModeloContingencia.CustomizationFormText = "Modelo da Impressora"
        Me.lciCmbModeloContingencia.Location = New System.Drawing.Point(184, 0)
        Me.lciCmbModeloContingencia.MaxSize = New System.Drawing.Size(152, 0)
        Me.lciCmbModeloContingencia.MinSize = New System.Drawing.Size(152, 40)
        Me.lciCmbModeloContingencia.Name = "lciCmbModeloContingencia"
        Me.lciCmbModeloContingencia.Size = New System.Drawing.Size(152, 45)
        Me.lciCmbModeloContingencia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbModeloContingencia.Text = "Modelo da Impressora"
        Me.lciCmbModeloContingencia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbModeloContingencia.TextSize = New System.Drawing.Size(120, 13)
        '
        'lciCmbIpContingencia
        '
        Me.lciCmbIpContingencia.Control = Me.cmbIpContingencia
        Me.lciCmbIpContingencia.CustomizationFormText = "Endereço IP / Porta COM"
        Me.lciCmbIpContingencia.Location = New System.Drawing.Point(336, 0)
        Me.lciCmbIpContingencia.MaxSize = New System.Drawing.Size(160, 0)
        Me.lciCmbIpContingencia.MinSize = New System.Drawing.Size(160, 40)
        Me.lciCmbIpContingencia.Name = "lciCmbIpContingencia"
        Me.lciCmbIpContingencia.Size = New System.Drawing.Size(160, 45)
        Me.lciCmbIpContingencia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbIpContingencia.Text = "Endereço IP / Porta COM"
        Me.lciCmbIpContingencia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbIpContingencia.TextSize = New System.Drawing.Size(120, 13)
        '
        'lciCmbBipContingencia
        '
        Me.lciCmbBipContingencia.Control = Me.cmbBipContingencia
        Me.lciCmbBipContingencia.CustomizationFormText = "Bip"
        Me.lciCmbBipContingencia.Location = New System.Drawing.Point(496, 0)
        Me.lciCmbBipContingencia.MaxSize = New System.Drawing.Size(84, 0)
        Me.lciCmbBipContingencia.MinSize = New System.Drawing.Size(80, 40)
        Me.lciCmbBipContingencia.Name = "lciCmbBipContingencia"
        Me.lciCmbBipContingencia.Size = New System.Drawing.Size(84, 45)
        Me.lciCmbBipContingencia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbBipContingencia.Text = "Bip"
        Me.lciCmbBipContingencia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbBipContingencia.TextSize = New System.Drawing.Size(120, 13)
        '
        'lciCmbEspacamentoContingencia
        '
        Me.lciCmbEspacamentoContingencia.Control = Me.cmbEspacamentoContingencia
        Me.lciCmbEspacamentoContingencia.CustomizationFormText = "Espaçamento"
        Me.lciCmbEspacamentoContingencia.Location = New System.Drawing.Point(580, 0)
        Me.lciCmbEspacamentoContingencia.MaxSize = New System.Drawing.Size(90, 0)
        Me.lciCmbEspacamentoContingencia.MinSize = New System.Drawing.Size(90, 40)
        Me.lciCmbEspacamentoContingencia.Name = "lciCmbEspacamentoContingencia"
        Me.lciCmbEspacamentoContingencia.Size = New System.Drawing.Size(384, 45)
        Me.lciCmbEspacamentoContingencia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbEspacamentoContingencia.Text = "Espaçamento"
        Me.lciCmbEspacamentoContingencia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbEspacamentoContingencia.TextSize = New System.Drawing.Size(120, 13)
        '
        'lciGrpImpressoraCopia
        '
        Me.lciGrpImpressoraCopia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCmbTipoComunicacaoCopia, Me.lciCmbModeloCopia, Me.lciCmbIpCopia, Me.lciCmbBipCopia, Me.lciCmbEspacamentoCopia})
        Me.lciGrpImpressoraCopia.Location = New System.Drawing.Point(0, 422)
        Me.lciGrpImpressoraCopia.Name = "lciGrpImpressoraCopia"
        Me.lciGrpImpressoraCopia.Size = New System.Drawing.Size(988, 87)
        Me.lciGrpImpressoraCopia.Text = "Impressora Cópia"
        '
        'lciCmbTipoComunicacaoCopia
        '
        Me.lciCmbTipoComunicacaoCopia.Control = Me.cmbTipoComunicacaoCopia
        Me.lciCmbTipoComunicacaoCopia.CustomizationFormText = "Tipo de Comunicação"
        Me.lciCmbTipoComunicacaoCopia.Location = New System.Drawing.Point(0, 0)
        Me.lciCmbTipoComunicacaoCopia.MaxSize = New System.Drawing.Size(184, 45)
        Me.lciCmbTipoComunicacaoCopia.MinSize = New System.Drawing.Size(142, 45)
        Me.lciCmbTipoComunicacaoCopia.Name = "lciCmbTipoComunicacaoCopia"
        Me.lciCmbTipoComunicacaoCopia.Size = New System.Drawing.Size(184, 45)
        Me.lciCmbTipoComunicacaoCopia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbTipoComunicacaoCopia.Text = "Tipo de Comunicação"
        Me.lciCmbTipoComunicacaoCopia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbTipoComunicacaoCopia.TextSize = New System.Drawing.Size(120, 13)
        '
        'lciCmbModeloCopia
        '
        Me.lciCmbModeloCopia.Control = Me.cmbModeloCopia
        Me.lciCmbModeloCopia.CustomizationFormText = "Modelo da Impressora"
        Me.lciCmbModeloCopia.Location = New System.Drawing.Point(184, 0)
        Me.lciCmbModeloCopia.MaxSize = New System.Drawing.Size(152, 0)
        Me.lciCmbModeloCopia.MinSize = New System.Drawing.Size(152, 40)
        Me.lciCmbModeloCopia.Name = "lciCmbModeloCopia"
        Me.lciCmbModeloCopia.Size = New System.Drawing.Size(152, 45)
        Me.lciCmbModeloCopia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbModeloCopia.Text = "Modelo da Impressora"
        Me.lciCmbModeloCopia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbModeloCopia.TextSize = New System.Drawing.Size(120, 13)
        '
        'lciCmbIpCopia
        '
        Me.lciCmbIpCopia.Control = Me.cmbIpCopia
        Me.lciCmbIpCopia.CustomizationFormText = "Endereço IP / Porta COM"
        Me.lciCmbIpCopia.Location = New System.Drawing.Point(336, 0)
        Me.lciCmbIpCopia.MaxSize = New System.Drawing.Size(160, 0)
        Me.lciCmbIpCopia.MinSize = New System.Drawing.Size(160, 40)
        Me.lciCmbIpCopia.Name = "lciCmbIpCopia"
        Me.lciCmbIpCopia.Size = New System.Drawing.Size(160, 45)
        Me.lciCmbIpCopia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbIpCopia.Text = "Endereço IP / Porta COM"
        Me.lciCmbIpCopia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbIpCopia.TextSize = New System.Drawing.Size(120, 13)
        '
        'lciCmbBipCopia
        '
        Me.lciCmbBipCopia.Control = Me.cmbBipCopia
        Me.lciCmbBipCopia.CustomizationFormText = "Bip"
        Me.lciCmbBipCopia.Location = New System.Drawing.Point(496, 0)
        Me.lciCmbBipCopia.MaxSize = New System.Drawing.Size(84, 0)
        Me.lciCmbBipCopia.MinSize = New System.Drawing.Size(80, 40)
        Me.lciCmbBipCopia.Name = "lciCmbBipCopia"
        Me.lciCmbBipCopia.Size = New System.Drawing.Size(84, 45)
        Me.lciCmbBipCopia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbBipCopia.Text = "Bip"
        Me.lciCmbBipCopia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbBipCopia.TextSize = New System.Drawing.Size(120, 13)
        '
        'lciCmbEspacamentoCopia
        '
        Me.lciCmbEspacamentoCopia.Control = Me.cmbEspacamentoCopia
        Me.lciCmbEspacamentoCopia.CustomizationFormText = "Espaçamento"
        Me.lciCmbEspacamentoCopia.Location = New System.Drawing.Point(580, 0)
        Me.lciCmbEspacamentoCopia.MaxSize = New System.Drawing.Size(90, 0)
        Me.lciCmbEspacamentoCopia.MinSize = New System.Drawing.Size(90, 40)
        Me.lciCmbEspacamentoCopia.Name = "lciCmbEspacamentoCopia"
        Me.lciCmbEspacamentoCopia.Size = New System.Drawing.Size(384, 45)
        Me.lciCmbEspacamentoCopia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbEspacamentoCopia.Text = "Espaçamento"
        Me.lciCmbEspacamentoCopia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbEspacamentoCopia.TextSize = New System.Drawing.Size(120, 13)
        '
        'lciGrdConfigBoqueta
        '
        Me.lciGrdConfigBoqueta.Control = Me.grdControlConfigBoqueta
        Me.lciGrdConfigBoqueta.Location = New System.Drawing.Point(0, 509)
        Me.lciGrdConfigBoqueta.MinSize = New System.Drawing.Size(124, 40)
        Me.lciGrdConfigBoqueta.Name = "lciGrdConfigBoqueta"
        Me.lciGrdConfigBoqueta.Size = New System.Drawing.Size(988, 132)
        Me.lciGrdConfigBoqueta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrdConfigBoqueta.Text = "Listagem (Del - Excluir)"
        Me.lciGrdConfigBoqueta.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdConfigBoqueta.TextSize = New System.Drawing.Size(120, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 53)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 20)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(1, 20)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(988, 20)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciChkDesativar
        '
        Me.lciChkDesativar.Control = Me.chkDesativar
        Me.lciChkDesativar.Location = New System.Drawing.Point(296, 73)
        Me.lciChkDesativar.MaxSize = New System.Drawing.Size(74, 23)
        Me.lciChkDesativar.MinSize = New System.Drawing.Size(74, 23)
        Me.lciChkDesativar.Name = "lciChkDesativar"
        Me.lciChkDesativar.Size = New System.Drawing.Size(692, 23)
        Me.lciChkDesativar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkDesativar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkDesativar.TextVisible = False
        '
        'lciChkAtivarContingencia
        '
        Me.lciChkAtivarContingencia.Control = Me.chkAtivarContingencia
        Me.lciChkAtivarContingencia.Location = New System.Drawing.Point(0, 289)
        Me.lciChkAtivarContingencia.MaxSize = New System.Drawing.Size(204, 23)
        Me.lciChkAtivarContingencia.MinSize = New System.Drawing.Size(204, 23)
        Me.lciChkAtivarContingencia.Name = "lciChkAtivarContingencia"
        Me.lciChkAtivarContingencia.Size = New System.Drawing.Size(988, 23)
        Me.lciChkAtivarContingencia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkAtivarContingencia.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkAtivarContingencia.TextVisible = False
        '
        'lciChkAtivarCopia
        '
        Me.lciChkAtivarCopia.Control = Me.chkAtivarCopia
        Me.lciChkAtivarCopia.CustomizationFormText = "lciChkAtivarContingencia"
        Me.lciChkAtivarCopia.Location = New System.Drawing.Point(0, 399)
        Me.lciChkAtivarCopia.MaxSize = New System.Drawing.Size(104, 23)
        Me.lciChkAtivarCopia.MinSize = New System.Drawing.Size(104, 23)
        Me.lciChkAtivarCopia.Name = "lciChkAtivarCopia"
        Me.lciChkAtivarCopia.Size = New System.Drawing.Size(988, 23)
        Me.lciChkAtivarCopia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkAtivarCopia.Text = "lciChkAtivarContingencia"
        Me.lciChkAtivarCopia.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkAtivarCopia.TextVisible = False
        '
        'lciBtnSalvar1
        '
        Me.lciBtnSalvar1.Control = Me.btnNovo
        Me.lciBtnSalvar1.CustomizationFormText = "lciBtnSalvar"
        Me.lciBtnSalvar1.Location = New System.Drawing.Point(834, 0)
        Me.lciBtnSalvar1.MaxSize = New System.Drawing.Size(154, 44)
        Me.lciBtnSalvar1.MinSize = New System.Drawing.Size(154, 44)
        Me.lciBtnSalvar1.Name = "lciBtnSalvar1"
        Me.lciBtnSalvar1.Size = New System.Drawing.Size(154, 53)
        Me.lciBtnSalvar1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnSalvar1.Text = "lciBtnSalvar"
        Me.lciBtnSalvar1.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnSalvar1.TextVisible = False
        '
        'lciBtnSalvar
        '
        Me.lciBtnSalvar.Control = Me.btnSalvar
        Me.lciBtnSalvar.Location = New System.Drawing.Point(680, 0)
        Me.lciBtnSalvar.MaxSize = New System.Drawing.Size(154, 44)
        Me.lciBtnSalvar.MinSize = New System.Drawing.Size(154, 44)
        Me.lciBtnSalvar.Name = "lciBtnSalvar"
        Me.lciBtnSalvar.Size = New System.Drawing.Size(154, 53)
        Me.lciBtnSalvar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnSalvar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnSalvar.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 173)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(988, 87)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 260)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(988, 86)
        '
        'cboColunas
        '
        Me.cboColunas.Location = New System.Drawing.Point(648, 260)
        Me.cboColunas.Name = "cboColunas"
        Me.cboColunas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColunas.Size = New System.Drawing.Size(60, 20)
        Me.cboColunas.TabIndex = 234
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.cboColunas
        Me.LayoutControlItem1.Location = New System.Drawing.Point(624, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(64, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(64, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(64, 45)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Colunas"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(120, 13)
        '
        'frm_impressora_configuracao_boqueta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 661)
        Me.Controls.Add(Me.lcBase)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_impressora_configuracao_boqueta"
        Me.Text = "frm_impressora_configuracao_boqueta"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.chkAtivarContingencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDesativar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlConfigBoqueta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewConfigBoqueta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstLocaisImpressao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkModuloMesa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkModuloBalcao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkModuloDelivery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkModuloCartao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbComunicacaoBoqueta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbModeloBoqueta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIpBoqueta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBipBoqueta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEspacamentoBoqueta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTipoComunicacaoContingencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbModeloContingencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIpContingencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBipContingencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEspacamentoContingencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTipoComunicacaoCopia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbModeloCopia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIpCopia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBipCopia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEspacamentoCopia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAtivarCopia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSubtitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciIcone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkModuloMesa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkModuloCartao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkModuloBalcao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkModuloDelivery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLstBoxLocaisImpressao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrpImpressoraBoqueta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbTipoComunicacaoBoqueta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbModeloBoqueta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbIpBoqueta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbBipBoqueta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbEspacamentoBoqueta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnTesteBoqueta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrpImpressoraContingencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbTipoComunicacaoContingencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbModeloContingencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbIpContingencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbBipContingencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbEspacamentoContingencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrpImpressoraCopia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbTipoComunicacaoCopia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbModeloCopia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbIpCopia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbBipCopia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbEspacamentoCopia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdConfigBoqueta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkDesativar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkAtivarContingencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkAtivarCopia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnSalvar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnSalvar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColunas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
