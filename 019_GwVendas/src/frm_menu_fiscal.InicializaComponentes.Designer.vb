Partial Class frm_menu_fiscal
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_menu_fiscal))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlNFCeOff = New DevExpress.XtraGrid.GridControl()
        Me.grdViewNfceOff = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnReenviarArquivo = New DevExpress.XtraEditors.SimpleButton()
        Me.grdControlArquivos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewArquivos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlFiscal = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFiscal = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnDownload = New DevExpress.XtraEditors.SimpleButton()
        Me.dtDataFinal = New DevExpress.XtraEditors.DateEdit()
        Me.dtDataInicial = New DevExpress.XtraEditors.DateEdit()
        Me.cboTipoDocumento = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dtpFinalNew = New GwVendas.GwDataComLinha()
        Me.dtpInicioNew = New GwVendas.GwDataComLinha()
        Me.txtMotivo = New GwVendas.GwTextComLinha()
        Me.txtFinal = New GwVendas.GwTextComLinha()
        Me.txtInicial = New GwVendas.GwTextComLinha()
        Me.txtSerie = New GwVendas.GwTextComLinha()
        Me.btnSelecaoPasta = New DevExpress.XtraEditors.SimpleButton()
        Me.txtLocalArquivo = New DevExpress.XtraEditors.TextEdit()
        Me.opcaoDestino = New DevExpress.XtraEditors.RadioGroup()
        Me.pcTecladoNFCe = New DevExpress.XtraEditors.PanelControl()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.tabBase = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.tabDownload = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTipoDocumentoDownload = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciDataInicialDownload = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataFinalDownload = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.tabEcf = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciDestino = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLocalArquivo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSelecaoArquivo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataInicialNew = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataFinalNew = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabSat = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.tabNFCe = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTecladoNFCe = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNumeroSerieNfce = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.tabArquivosPendentes = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcibtnReenviarArquivo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabNfceOff = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciListagemNFCeOff = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnSatStatusNew = New GwContoles.GwBotoesRodape()
        Me.btnSatAtivoNew = New GwContoles.GwBotoesRodape()
        Me.btnInutilizarNFCe = New GwContoles.GwBotoesRodape()
        Me.btnStatusNFCenew = New GwContoles.GwBotoesRodape()
        Me.btnReducaoZnew = New GwContoles.GwBotoesRodape()
        Me.btnArquivoMFDnew = New GwContoles.GwBotoesRodape()
        Me.btnLMFCnew = New GwContoles.GwBotoesRodape()
        Me.btnLMFSnew = New GwContoles.GwBotoesRodape()
        Me.btnLX = New GwContoles.GwBotoesRodape()
        Me.lcgRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnLX = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnLMFS = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnLMFC = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnArquivoMFD = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnReducaoZ = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnStatusNFCe = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnInutilizarNFCenew = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSatAtivo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSatStatusNew = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.btnFechar = New GwFormControles.GwBotaoMenuFechar()
        Me.lblTitulo = New GwFormControles.GwTituloSuperiorBranco()
        Me.lcgBaseTitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFechar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciStatus = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlNFCeOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewNfceOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlArquivos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewArquivos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFiscal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFiscal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDataFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDataFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDataInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDataInicial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTipoDocumento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLocalArquivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opcaoDestino.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcTecladoNFCe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabDownload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTipoDocumentoDownload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataInicialDownload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataFinalDownload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabEcf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDestino, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLocalArquivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSelecaoArquivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataInicialNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataFinalNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabSat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabNFCe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTecladoNFCe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNumeroSerieNfce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabArquivosPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcibtnReenviarArquivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabNfceOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciListagemNFCeOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnLX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnLMFS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnLMFC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnArquivoMFD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnReducaoZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnStatusNFCe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnInutilizarNFCenew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSatAtivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSatStatusNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseTitulo.SuspendLayout()
        CType(Me.lcgBaseTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.grdControlNFCeOff)
        Me.lcBase.Controls.Add(Me.btnReenviarArquivo)
        Me.lcBase.Controls.Add(Me.grdControlArquivos)
        Me.lcBase.Controls.Add(Me.grdControlFiscal)
        Me.lcBase.Controls.Add(Me.btnDownload)
        Me.lcBase.Controls.Add(Me.dtDataFinal)
        Me.lcBase.Controls.Add(Me.dtDataInicial)
        Me.lcBase.Controls.Add(Me.cboTipoDocumento)
        Me.lcBase.Controls.Add(Me.dtpFinalNew)
        Me.lcBase.Controls.Add(Me.dtpInicioNew)
        Me.lcBase.Controls.Add(Me.txtMotivo)
        Me.lcBase.Controls.Add(Me.txtFinal)
        Me.lcBase.Controls.Add(Me.txtInicial)
        Me.lcBase.Controls.Add(Me.txtSerie)
        Me.lcBase.Controls.Add(Me.btnSelecaoPasta)
        Me.lcBase.Controls.Add(Me.txtLocalArquivo)
        Me.lcBase.Controls.Add(Me.opcaoDestino)
        Me.lcBase.Controls.Add(Me.pcTecladoNFCe)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(912, 477, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1024, 608)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'grdControlNFCeOff
        '
        Me.grdControlNFCeOff.Location = New System.Drawing.Point(16, 57)
        Me.grdControlNFCeOff.MainView = Me.grdViewNfceOff
        Me.grdControlNFCeOff.Name = "grdControlNFCeOff"
        Me.grdControlNFCeOff.Size = New System.Drawing.Size(992, 535)
        Me.grdControlNFCeOff.TabIndex = 34
        Me.grdControlNFCeOff.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewNfceOff})
        '
        'grdViewNfceOff
        '
        Me.grdViewNfceOff.GridControl = Me.grdControlNFCeOff
        Me.grdViewNfceOff.Name = "grdViewNfceOff"
        '
        'btnReenviarArquivo
        '
        Me.btnReenviarArquivo.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReenviarArquivo.Appearance.Options.UseFont = True
        Me.btnReenviarArquivo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.btnReenviarArquivo.ImageOptions.Image = CType(resources.GetObject("btnReenviarArquivo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReenviarArquivo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnReenviarArquivo.Location = New System.Drawing.Point(16, 57)
        Me.btnReenviarArquivo.Name = "btnReenviarArquivo"
        Me.btnReenviarArquivo.Size = New System.Drawing.Size(992, 40)
        ToolTipTitleItem1.Text = "Cydarel"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Solicita ao Gerenciador Web o reenvio dos arquivos fiscais para o provedor do sist" &
    "ema."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnReenviarArquivo.SuperTip = SuperToolTip1
        Me.btnReenviarArquivo.TabIndex = 33
        Me.btnReenviarArquivo.Text = "Reenviar"
        '
        'grdControlArquivos
        '
        Me.grdControlArquivos.Location = New System.Drawing.Point(16, 101)
        Me.grdControlArquivos.MainView = Me.grdViewArquivos
        Me.grdControlArquivos.Name = "grdControlArquivos"
        Me.grdControlArquivos.Size = New System.Drawing.Size(992, 491)
        Me.grdControlArquivos.TabIndex = 32
        Me.grdControlArquivos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewArquivos})
        '
        'grdViewArquivos
        '
        Me.grdViewArquivos.GridControl = Me.grdControlArquivos
        Me.grdViewArquivos.Name = "grdViewArquivos"
        '
        'grdControlFiscal
        '
        Me.grdControlFiscal.Location = New System.Drawing.Point(16, 141)
        Me.grdControlFiscal.MainView = Me.grdViewFiscal
        Me.grdControlFiscal.Name = "grdControlFiscal"
        Me.grdControlFiscal.Size = New System.Drawing.Size(992, 420)
        Me.grdControlFiscal.TabIndex = 31
        Me.grdControlFiscal.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFiscal})
        '
        'grdViewFiscal
        '
        Me.grdViewFiscal.GridControl = Me.grdControlFiscal
        Me.grdViewFiscal.Name = "grdViewFiscal"
        '
        'btnDownload
        '
        Me.btnDownload.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.btnDownload.ImageOptions.Image = CType(resources.GetObject("btnDownload.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDownload.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnDownload.Location = New System.Drawing.Point(493, 57)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnDownload.Size = New System.Drawing.Size(50, 51)
        ToolTipTitleItem3.Text = "Download"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Gera os arquivos fiscais para envio à contabilidade."
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Cydarel"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.btnDownload.SuperTip = SuperToolTip2
        Me.btnDownload.TabIndex = 30
        '
        'dtDataFinal
        '
        Me.dtDataFinal.EditValue = New Date(2020, 3, 10, 18, 41, 54, 568)
        Me.dtDataFinal.Location = New System.Drawing.Point(339, 73)
        Me.dtDataFinal.Name = "dtDataFinal"
        Me.dtDataFinal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDataFinal.Properties.Appearance.Options.UseFont = True
        Me.dtDataFinal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDataFinal.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDataFinal.Size = New System.Drawing.Size(150, 26)
        Me.dtDataFinal.TabIndex = 29
        '
        'dtDataInicial
        '
        Me.dtDataInicial.EditValue = New Date(2020, 3, 10, 18, 41, 54, 568)
        Me.dtDataInicial.Location = New System.Drawing.Point(185, 73)
        Me.dtDataInicial.Name = "dtDataInicial"
        Me.dtDataInicial.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDataInicial.Properties.Appearance.Options.UseFont = True
        Me.dtDataInicial.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDataInicial.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDataInicial.Size = New System.Drawing.Size(150, 26)
        Me.dtDataInicial.TabIndex = 28
        '
        'cboTipoDocumento
        '
        Me.cboTipoDocumento.EnterMoveNextControl = True
        Me.cboTipoDocumento.Location = New System.Drawing.Point(16, 73)
        Me.cboTipoDocumento.Name = "cboTipoDocumento"
        Me.cboTipoDocumento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTipoDocumento.Properties.Appearance.Options.UseFont = True
        Me.cboTipoDocumento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTipoDocumento.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboTipoDocumento.Size = New System.Drawing.Size(165, 26)
        Me.cboTipoDocumento.TabIndex = 27
        '
        'dtpFinalNew
        '
        Me.dtpFinalNew.BackColor = System.Drawing.Color.White
        Me.dtpFinalNew.Location = New System.Drawing.Point(318, 73)
        Me.dtpFinalNew.Margin = New System.Windows.Forms.Padding(0)
        Me.dtpFinalNew.MaximumSize = New System.Drawing.Size(0, 50)
        Me.dtpFinalNew.MinimumSize = New System.Drawing.Size(0, 50)
        Me.dtpFinalNew.Name = "dtpFinalNew"
        Me.dtpFinalNew.Size = New System.Drawing.Size(120, 50)
        Me.dtpFinalNew.TabIndex = 26
        '
        'dtpInicioNew
        '
        Me.dtpInicioNew.BackColor = System.Drawing.Color.White
        Me.dtpInicioNew.Location = New System.Drawing.Point(198, 73)
        Me.dtpInicioNew.Margin = New System.Windows.Forms.Padding(0)
        Me.dtpInicioNew.MaximumSize = New System.Drawing.Size(0, 50)
        Me.dtpInicioNew.MinimumSize = New System.Drawing.Size(50, 50)
        Me.dtpInicioNew.Name = "dtpInicioNew"
        Me.dtpInicioNew.Size = New System.Drawing.Size(120, 50)
        Me.dtpInicioNew.TabIndex = 25
        '
        'txtMotivo
        '
        Me.txtMotivo.BackColor = System.Drawing.Color.White
        Me.txtMotivo.Location = New System.Drawing.Point(322, 73)
        Me.txtMotivo.Margin = New System.Windows.Forms.Padding(0)
        Me.txtMotivo.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtMotivo.MinimumSize = New System.Drawing.Size(50, 50)
        Me.txtMotivo.Name = "txtMotivo"
        Me.txtMotivo.Size = New System.Drawing.Size(688, 50)
        Me.txtMotivo.TabIndex = 24
        '
        'txtFinal
        '
        Me.txtFinal.BackColor = System.Drawing.Color.White
        Me.txtFinal.Location = New System.Drawing.Point(218, 73)
        Me.txtFinal.Margin = New System.Windows.Forms.Padding(0)
        Me.txtFinal.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtFinal.MinimumSize = New System.Drawing.Size(50, 50)
        Me.txtFinal.Name = "txtFinal"
        Me.txtFinal.Size = New System.Drawing.Size(104, 50)
        Me.txtFinal.TabIndex = 23
        '
        'txtInicial
        '
        Me.txtInicial.BackColor = System.Drawing.Color.White
        Me.txtInicial.Location = New System.Drawing.Point(114, 73)
        Me.txtInicial.Margin = New System.Windows.Forms.Padding(0)
        Me.txtInicial.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtInicial.MinimumSize = New System.Drawing.Size(50, 50)
        Me.txtInicial.Name = "txtInicial"
        Me.txtInicial.Size = New System.Drawing.Size(104, 50)
        Me.txtInicial.TabIndex = 22
        '
        'txtSerie
        '
        Me.txtSerie.BackColor = System.Drawing.Color.White
        Me.txtSerie.Location = New System.Drawing.Point(14, 73)
        Me.txtSerie.Margin = New System.Windows.Forms.Padding(0)
        Me.txtSerie.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtSerie.MinimumSize = New System.Drawing.Size(50, 50)
        Me.txtSerie.Name = "txtSerie"
        Me.txtSerie.Size = New System.Drawing.Size(100, 50)
        Me.txtSerie.TabIndex = 21
        '
        'btnSelecaoPasta
        '
        Me.btnSelecaoPasta.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.btnSelecaoPasta.ImageOptions.Image = CType(resources.GetObject("btnSelecaoPasta.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSelecaoPasta.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnSelecaoPasta.Location = New System.Drawing.Point(953, 57)
        Me.btnSelecaoPasta.Name = "btnSelecaoPasta"
        Me.btnSelecaoPasta.Size = New System.Drawing.Size(55, 40)
        Me.btnSelecaoPasta.TabIndex = 3
        '
        'txtLocalArquivo
        '
        Me.txtLocalArquivo.Enabled = False
        Me.txtLocalArquivo.Location = New System.Drawing.Point(440, 78)
        Me.txtLocalArquivo.Name = "txtLocalArquivo"
        Me.txtLocalArquivo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLocalArquivo.Properties.Appearance.Options.UseFont = True
        Me.txtLocalArquivo.Size = New System.Drawing.Size(509, 24)
        Me.txtLocalArquivo.TabIndex = 10
        '
        'opcaoDestino
        '
        Me.opcaoDestino.EnterMoveNextControl = True
        Me.opcaoDestino.Location = New System.Drawing.Point(16, 78)
        Me.opcaoDestino.Name = "opcaoDestino"
        Me.opcaoDestino.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opcaoDestino.Properties.Appearance.Options.UseFont = True
        Me.opcaoDestino.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "IMPRESSORA"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "ARQUIVO")})
        Me.opcaoDestino.Size = New System.Drawing.Size(180, 85)
        Me.opcaoDestino.TabIndex = 0
        '
        'pcTecladoNFCe
        '
        Me.pcTecladoNFCe.Location = New System.Drawing.Point(16, 370)
        Me.pcTecladoNFCe.Name = "pcTecladoNFCe"
        Me.pcTecladoNFCe.Size = New System.Drawing.Size(992, 222)
        Me.pcTecladoNFCe.TabIndex = 20
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabBase})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lcgBase.Size = New System.Drawing.Size(1024, 608)
        Me.lcgBase.TextVisible = False
        '
        'tabBase
        '
        Me.tabBase.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tabBase.AppearanceGroup.Options.UseBackColor = True
        Me.tabBase.AppearanceTabPage.HeaderActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tabBase.AppearanceTabPage.HeaderActive.Options.UseBackColor = True
        Me.tabBase.AppearanceTabPage.HeaderDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tabBase.AppearanceTabPage.HeaderDisabled.Options.UseBackColor = True
        Me.tabBase.Location = New System.Drawing.Point(0, 0)
        Me.tabBase.Name = "tabBase"
        Me.tabBase.SelectedTabPage = Me.tabDownload
        Me.tabBase.SelectedTabPageIndex = 3
        Me.tabBase.Size = New System.Drawing.Size(1020, 604)
        Me.tabBase.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabEcf, Me.tabSat, Me.tabNFCe, Me.tabDownload, Me.tabArquivosPendentes, Me.tabNfceOff})
        '
        'tabDownload
        '
        Me.tabDownload.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabDownload.AppearanceTabPage.Header.Options.UseFont = True
        Me.tabDownload.CaptionImageOptions.Image = CType(resources.GetObject("tabDownload.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.tabDownload.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTipoDocumentoDownload, Me.EmptySpaceItem4, Me.lciDataInicialDownload, Me.lciDataFinalDownload, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.EmptySpaceItem5})
        Me.tabDownload.Location = New System.Drawing.Point(0, 0)
        Me.tabDownload.Name = "tabDownload"
        Me.tabDownload.Size = New System.Drawing.Size(996, 539)
        Me.tabDownload.Text = "DownLoad"
        Me.tabDownload.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciTipoDocumentoDownload
        '
        Me.lciTipoDocumentoDownload.Control = Me.cboTipoDocumento
        Me.lciTipoDocumentoDownload.Location = New System.Drawing.Point(0, 0)
        Me.lciTipoDocumentoDownload.MaxSize = New System.Drawing.Size(169, 55)
        Me.lciTipoDocumentoDownload.MinSize = New System.Drawing.Size(169, 55)
        Me.lciTipoDocumentoDownload.Name = "lciTipoDocumentoDownload"
        Me.lciTipoDocumentoDownload.Size = New System.Drawing.Size(169, 55)
        Me.lciTipoDocumentoDownload.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTipoDocumentoDownload.Text = "Tipo Documento"
        Me.lciTipoDocumentoDownload.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTipoDocumentoDownload.TextSize = New System.Drawing.Size(101, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 508)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(996, 31)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciDataInicialDownload
        '
        Me.lciDataInicialDownload.Control = Me.dtDataInicial
        Me.lciDataInicialDownload.Location = New System.Drawing.Point(169, 0)
        Me.lciDataInicialDownload.MaxSize = New System.Drawing.Size(154, 0)
        Me.lciDataInicialDownload.MinSize = New System.Drawing.Size(154, 24)
        Me.lciDataInicialDownload.Name = "lciDataInicialDownload"
        Me.lciDataInicialDownload.Size = New System.Drawing.Size(154, 55)
        Me.lciDataInicialDownload.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataInicialDownload.Text = "Data Inicial"
        Me.lciDataInicialDownload.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataInicialDownload.TextSize = New System.Drawing.Size(101, 13)
        '
        'lciDataFinalDownload
        '
        Me.lciDataFinalDownload.Control = Me.dtDataFinal
        Me.lciDataFinalDownload.Location = New System.Drawing.Point(323, 0)
        Me.lciDataFinalDownload.MaxSize = New System.Drawing.Size(154, 0)
        Me.lciDataFinalDownload.MinSize = New System.Drawing.Size(154, 24)
        Me.lciDataFinalDownload.Name = "lciDataFinalDownload"
        Me.lciDataFinalDownload.Size = New System.Drawing.Size(154, 55)
        Me.lciDataFinalDownload.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataFinalDownload.Text = "Data Final"
        Me.lciDataFinalDownload.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataFinalDownload.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnDownload
        Me.LayoutControlItem7.Location = New System.Drawing.Point(477, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(54, 0)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(54, 26)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(519, 55)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.grdControlFiscal
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 84)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(996, 424)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 55)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(996, 29)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'tabEcf
        '
        Me.tabEcf.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabEcf.AppearanceGroup.Options.UseFont = True
        Me.tabEcf.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabEcf.AppearanceItemCaption.Options.UseFont = True
        Me.tabEcf.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabEcf.AppearanceTabPage.Header.Options.UseFont = True
        Me.tabEcf.CaptionImageOptions.Image = CType(resources.GetObject("tabEcf.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.tabEcf.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciDestino, Me.lciLocalArquivo, Me.lciSelecaoArquivo, Me.lciDataInicialNew, Me.lciDataFinalNew})
        Me.tabEcf.Location = New System.Drawing.Point(0, 0)
        Me.tabEcf.Name = "tabEcf"
        Me.tabEcf.Size = New System.Drawing.Size(996, 539)
        Me.tabEcf.Text = "ECF"
        '
        'lciDestino
        '
        Me.lciDestino.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciDestino.AppearanceItemCaption.Options.UseFont = True
        Me.lciDestino.Control = Me.opcaoDestino
        Me.lciDestino.Location = New System.Drawing.Point(0, 0)
        Me.lciDestino.MaxSize = New System.Drawing.Size(184, 110)
        Me.lciDestino.MinSize = New System.Drawing.Size(184, 110)
        Me.lciDestino.Name = "lciDestino"
        Me.lciDestino.Size = New System.Drawing.Size(184, 539)
        Me.lciDestino.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDestino.Text = "Destino"
        Me.lciDestino.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDestino.TextSize = New System.Drawing.Size(101, 18)
        '
        'lciLocalArquivo
        '
        Me.lciLocalArquivo.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciLocalArquivo.AppearanceItemCaption.Options.UseFont = True
        Me.lciLocalArquivo.Control = Me.txtLocalArquivo
        Me.lciLocalArquivo.Location = New System.Drawing.Point(424, 0)
        Me.lciLocalArquivo.MinSize = New System.Drawing.Size(168, 24)
        Me.lciLocalArquivo.Name = "lciLocalArquivo"
        Me.lciLocalArquivo.Size = New System.Drawing.Size(513, 539)
        Me.lciLocalArquivo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLocalArquivo.Text = "Destino Arquivo"
        Me.lciLocalArquivo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciLocalArquivo.TextSize = New System.Drawing.Size(101, 18)
        '
        'lciSelecaoArquivo
        '
        Me.lciSelecaoArquivo.Control = Me.btnSelecaoPasta
        Me.lciSelecaoArquivo.Location = New System.Drawing.Point(937, 0)
        Me.lciSelecaoArquivo.MaxSize = New System.Drawing.Size(59, 44)
        Me.lciSelecaoArquivo.MinSize = New System.Drawing.Size(59, 44)
        Me.lciSelecaoArquivo.Name = "lciSelecaoArquivo"
        Me.lciSelecaoArquivo.Size = New System.Drawing.Size(59, 539)
        Me.lciSelecaoArquivo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSelecaoArquivo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciSelecaoArquivo.TextVisible = False
        '
        'lciDataInicialNew
        '
        Me.lciDataInicialNew.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciDataInicialNew.AppearanceItemCaption.Options.UseFont = True
        Me.lciDataInicialNew.Control = Me.dtpInicioNew
        Me.lciDataInicialNew.Location = New System.Drawing.Point(184, 0)
        Me.lciDataInicialNew.MaxSize = New System.Drawing.Size(120, 50)
        Me.lciDataInicialNew.MinSize = New System.Drawing.Size(120, 50)
        Me.lciDataInicialNew.Name = "lciDataInicialNew"
        Me.lciDataInicialNew.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciDataInicialNew.Size = New System.Drawing.Size(120, 539)
        Me.lciDataInicialNew.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataInicialNew.Text = "Data Inicial"
        Me.lciDataInicialNew.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataInicialNew.TextSize = New System.Drawing.Size(101, 15)
        '
        'lciDataFinalNew
        '
        Me.lciDataFinalNew.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciDataFinalNew.AppearanceItemCaption.Options.UseFont = True
        Me.lciDataFinalNew.Control = Me.dtpFinalNew
        Me.lciDataFinalNew.Location = New System.Drawing.Point(304, 0)
        Me.lciDataFinalNew.MaxSize = New System.Drawing.Size(120, 50)
        Me.lciDataFinalNew.MinSize = New System.Drawing.Size(120, 50)
        Me.lciDataFinalNew.Name = "lciDataFinalNew"
        Me.lciDataFinalNew.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciDataFinalNew.Size = New System.Drawing.Size(120, 539)
        Me.lciDataFinalNew.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataFinalNew.Text = "Data Final"
        Me.lciDataFinalNew.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataFinalNew.TextSize = New System.Drawing.Size(101, 15)
        '
        'tabSat
        '
        Me.tabSat.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabSat.AppearanceGroup.Options.UseFont = True
        Me.tabSat.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabSat.AppearanceTabPage.Header.Options.UseFont = True
        Me.tabSat.CaptionImageOptions.Image = Global.GwVendas.My.Resources.Resources.icons8_qr_code_32
        Me.tabSat.Location = New System.Drawing.Point(0, 0)
        Me.tabSat.Name = "tabSat"
        Me.tabSat.Size = New System.Drawing.Size(996, 539)
        Me.tabSat.Text = "SAT"
        '
        'tabNFCe
        '
        Me.tabNFCe.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabNFCe.AppearanceTabPage.Header.Options.UseFont = True
        Me.tabNFCe.CaptionImageOptions.Image = Global.GwVendas.My.Resources.Resources.icons8_qr_code_32
        Me.tabNFCe.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTecladoNFCe, Me.lciNumeroSerieNfce, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem3})
        Me.tabNFCe.Location = New System.Drawing.Point(0, 0)
        Me.tabNFCe.Name = "tabNFCe"
        Me.tabNFCe.Size = New System.Drawing.Size(996, 539)
        Me.tabNFCe.Text = "NFCe"
        '
        'lciTecladoNFCe
        '
        Me.lciTecladoNFCe.Control = Me.pcTecladoNFCe
        Me.lciTecladoNFCe.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciTecladoNFCe.Location = New System.Drawing.Point(0, 313)
        Me.lciTecladoNFCe.MaxSize = New System.Drawing.Size(808, 226)
        Me.lciTecladoNFCe.MinSize = New System.Drawing.Size(808, 226)
        Me.lciTecladoNFCe.Name = "lciTecladoNFCe"
        Me.lciTecladoNFCe.Size = New System.Drawing.Size(996, 226)
        Me.lciTecladoNFCe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTecladoNFCe.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTecladoNFCe.TextVisible = False
        '
        'lciNumeroSerieNfce
        '
        Me.lciNumeroSerieNfce.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciNumeroSerieNfce.AppearanceItemCaption.Options.UseFont = True
        Me.lciNumeroSerieNfce.Control = Me.txtSerie
        Me.lciNumeroSerieNfce.Location = New System.Drawing.Point(0, 0)
        Me.lciNumeroSerieNfce.MaxSize = New System.Drawing.Size(100, 68)
        Me.lciNumeroSerieNfce.MinSize = New System.Drawing.Size(100, 68)
        Me.lciNumeroSerieNfce.Name = "lciNumeroSerieNfce"
        Me.lciNumeroSerieNfce.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciNumeroSerieNfce.Size = New System.Drawing.Size(100, 72)
        Me.lciNumeroSerieNfce.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNumeroSerieNfce.Text = "Nº Série"
        Me.lciNumeroSerieNfce.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNumeroSerieNfce.TextSize = New System.Drawing.Size(101, 15)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.Control = Me.txtInicial
        Me.LayoutControlItem4.Location = New System.Drawing.Point(100, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(104, 72)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(104, 72)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(104, 72)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Nº Inicial"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(101, 15)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.Control = Me.txtFinal
        Me.LayoutControlItem5.Location = New System.Drawing.Point(204, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(104, 72)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(104, 72)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(104, 72)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Nº Final"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(101, 15)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.Control = Me.txtMotivo
        Me.LayoutControlItem6.Location = New System.Drawing.Point(308, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(0, 72)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(1, 72)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(688, 72)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Motivo"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(101, 15)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(104, 1)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(996, 241)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'tabArquivosPendentes
        '
        Me.tabArquivosPendentes.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabArquivosPendentes.AppearanceTabPage.Header.Options.UseFont = True
        Me.tabArquivosPendentes.CaptionImageOptions.Image = CType(resources.GetObject("tabArquivosPendentes.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.tabArquivosPendentes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.lcibtnReenviarArquivo})
        Me.tabArquivosPendentes.Location = New System.Drawing.Point(0, 0)
        Me.tabArquivosPendentes.Name = "tabArquivosPendentes"
        Me.tabArquivosPendentes.Size = New System.Drawing.Size(996, 539)
        Me.tabArquivosPendentes.Text = "Arquivos Pendentes"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlArquivos
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 44)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(996, 495)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'lcibtnReenviarArquivo
        '
        Me.lcibtnReenviarArquivo.Control = Me.btnReenviarArquivo
        Me.lcibtnReenviarArquivo.Location = New System.Drawing.Point(0, 0)
        Me.lcibtnReenviarArquivo.MaxSize = New System.Drawing.Size(104, 44)
        Me.lcibtnReenviarArquivo.MinSize = New System.Drawing.Size(81, 44)
        Me.lcibtnReenviarArquivo.Name = "lcibtnReenviarArquivo"
        Me.lcibtnReenviarArquivo.Size = New System.Drawing.Size(996, 44)
        Me.lcibtnReenviarArquivo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcibtnReenviarArquivo.TextSize = New System.Drawing.Size(0, 0)
        Me.lcibtnReenviarArquivo.TextVisible = False
        '
        'tabNfceOff
        '
        Me.tabNfceOff.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabNfceOff.AppearanceTabPage.Header.Options.UseFont = True
        Me.tabNfceOff.CaptionImageOptions.Image = CType(resources.GetObject("tabNfceOff.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.tabNfceOff.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciListagemNFCeOff})
        Me.tabNfceOff.Location = New System.Drawing.Point(0, 0)
        Me.tabNfceOff.Name = "tabNfceOff"
        Me.tabNfceOff.Size = New System.Drawing.Size(996, 539)
        Me.tabNfceOff.Text = "NFCe Off-Line"
        '
        'lciListagemNFCeOff
        '
        Me.lciListagemNFCeOff.Control = Me.grdControlNFCeOff
        Me.lciListagemNFCeOff.Location = New System.Drawing.Point(0, 0)
        Me.lciListagemNFCeOff.Name = "lciListagemNFCeOff"
        Me.lciListagemNFCeOff.Size = New System.Drawing.Size(996, 539)
        Me.lciListagemNFCeOff.TextSize = New System.Drawing.Size(0, 0)
        Me.lciListagemNFCeOff.TextVisible = False
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcBaseRodape.Controls.Add(Me.btnSatStatusNew)
        Me.lcBaseRodape.Controls.Add(Me.btnSatAtivoNew)
        Me.lcBaseRodape.Controls.Add(Me.btnInutilizarNFCe)
        Me.lcBaseRodape.Controls.Add(Me.btnStatusNFCenew)
        Me.lcBaseRodape.Controls.Add(Me.btnReducaoZnew)
        Me.lcBaseRodape.Controls.Add(Me.btnArquivoMFDnew)
        Me.lcBaseRodape.Controls.Add(Me.btnLMFCnew)
        Me.lcBaseRodape.Controls.Add(Me.btnLMFSnew)
        Me.lcBaseRodape.Controls.Add(Me.btnLX)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 688)
        Me.lcBaseRodape.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1055, 365, 650, 400)
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcgRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(1024, 80)
        Me.lcBaseRodape.TabIndex = 5
        Me.lcBaseRodape.Text = "LayoutControl1"
        '
        'btnSatStatusNew
        '
        Me.btnSatStatusNew.AllowFocus = False
        Me.btnSatStatusNew.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnSatStatusNew.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnSatStatusNew.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnSatStatusNew.Appearance.Options.UseBackColor = True
        Me.btnSatStatusNew.Appearance.Options.UseFont = True
        Me.btnSatStatusNew.Appearance.Options.UseForeColor = True
        Me.btnSatStatusNew.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.btnSatStatusNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSatStatusNew.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.finalizaPadrao32x32
        Me.btnSatStatusNew.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnSatStatusNew.ImageOptions.ImageToTextIndent = 7
        Me.btnSatStatusNew.Location = New System.Drawing.Point(666, 0)
        Me.btnSatStatusNew.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnSatStatusNew.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnSatStatusNew.Name = "btnSatStatusNew"
        Me.btnSatStatusNew.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnSatStatusNew.Size = New System.Drawing.Size(70, 80)
        Me.btnSatStatusNew.TabIndex = 12
        Me.btnSatStatusNew.Text = "Sat" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Status(F12)"
        '
        'btnSatAtivoNew
        '
        Me.btnSatAtivoNew.AllowFocus = False
        Me.btnSatAtivoNew.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnSatAtivoNew.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnSatAtivoNew.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnSatAtivoNew.Appearance.Options.UseBackColor = True
        Me.btnSatAtivoNew.Appearance.Options.UseFont = True
        Me.btnSatAtivoNew.Appearance.Options.UseForeColor = True
        Me.btnSatAtivoNew.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.btnSatAtivoNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSatAtivoNew.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ObservacaoPadrao32x32
        Me.btnSatAtivoNew.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnSatAtivoNew.ImageOptions.ImageToTextIndent = 7
        Me.btnSatAtivoNew.Location = New System.Drawing.Point(596, 0)
        Me.btnSatAtivoNew.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSatAtivoNew.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnSatAtivoNew.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnSatAtivoNew.Name = "btnSatAtivoNew"
        Me.btnSatAtivoNew.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnSatAtivoNew.Size = New System.Drawing.Size(70, 80)
        Me.btnSatAtivoNew.TabIndex = 11
        Me.btnSatAtivoNew.Text = "Sat" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ativo(F9)"
        '
        'btnInutilizarNFCe
        '
        Me.btnInutilizarNFCe.AllowFocus = False
        Me.btnInutilizarNFCe.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnInutilizarNFCe.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnInutilizarNFCe.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnInutilizarNFCe.Appearance.Options.UseBackColor = True
        Me.btnInutilizarNFCe.Appearance.Options.UseFont = True
        Me.btnInutilizarNFCe.Appearance.Options.UseForeColor = True
        Me.btnInutilizarNFCe.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.btnInutilizarNFCe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInutilizarNFCe.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.DeletarPadrao32x32
        Me.btnInutilizarNFCe.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnInutilizarNFCe.ImageOptions.ImageToTextIndent = 7
        Me.btnInutilizarNFCe.Location = New System.Drawing.Point(526, 0)
        Me.btnInutilizarNFCe.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnInutilizarNFCe.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnInutilizarNFCe.Name = "btnInutilizarNFCe"
        Me.btnInutilizarNFCe.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnInutilizarNFCe.Size = New System.Drawing.Size(70, 80)
        Me.btnInutilizarNFCe.TabIndex = 10
        Me.btnInutilizarNFCe.Text = "Inutilizar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NFCe(F8)"
        '
        'btnStatusNFCenew
        '
        Me.btnStatusNFCenew.AllowFocus = False
        Me.btnStatusNFCenew.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnStatusNFCenew.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnStatusNFCenew.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnStatusNFCenew.Appearance.Options.UseBackColor = True
        Me.btnStatusNFCenew.Appearance.Options.UseFont = True
        Me.btnStatusNFCenew.Appearance.Options.UseForeColor = True
        Me.btnStatusNFCenew.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.btnStatusNFCenew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStatusNFCenew.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ObservacaoPadrao32x32
        Me.btnStatusNFCenew.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnStatusNFCenew.ImageOptions.ImageToTextIndent = 7
        Me.btnStatusNFCenew.Location = New System.Drawing.Point(456, 0)
        Me.btnStatusNFCenew.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnStatusNFCenew.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnStatusNFCenew.Name = "btnStatusNFCenew"
        Me.btnStatusNFCenew.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnStatusNFCenew.Size = New System.Drawing.Size(70, 80)
        Me.btnStatusNFCenew.TabIndex = 9
        Me.btnStatusNFCenew.Text = "Status" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NFCe(F7)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'btnReducaoZnew
        '
        Me.btnReducaoZnew.AllowFocus = False
        Me.btnReducaoZnew.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnReducaoZnew.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnReducaoZnew.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnReducaoZnew.Appearance.Options.UseBackColor = True
        Me.btnReducaoZnew.Appearance.Options.UseFont = True
        Me.btnReducaoZnew.Appearance.Options.UseForeColor = True
        Me.btnReducaoZnew.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.btnReducaoZnew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReducaoZnew.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ReimprimirFechamentoPadrao32x32
        Me.btnReducaoZnew.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnReducaoZnew.ImageOptions.ImageToTextIndent = 7
        Me.btnReducaoZnew.Location = New System.Drawing.Point(386, 0)
        Me.btnReducaoZnew.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnReducaoZnew.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnReducaoZnew.Name = "btnReducaoZnew"
        Me.btnReducaoZnew.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnReducaoZnew.Size = New System.Drawing.Size(70, 80)
        Me.btnReducaoZnew.TabIndex = 8
        Me.btnReducaoZnew.Text = "Redução Z" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        '
        'btnArquivoMFDnew
        '
        Me.btnArquivoMFDnew.AllowFocus = False
        Me.btnArquivoMFDnew.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnArquivoMFDnew.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnArquivoMFDnew.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnArquivoMFDnew.Appearance.Options.UseBackColor = True
        Me.btnArquivoMFDnew.Appearance.Options.UseFont = True
        Me.btnArquivoMFDnew.Appearance.Options.UseForeColor = True
        Me.btnArquivoMFDnew.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.btnArquivoMFDnew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnArquivoMFDnew.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.VisualizarCuponsPadrao32x32
        Me.btnArquivoMFDnew.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnArquivoMFDnew.ImageOptions.ImageToTextIndent = 7
        Me.btnArquivoMFDnew.Location = New System.Drawing.Point(316, 0)
        Me.btnArquivoMFDnew.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnArquivoMFDnew.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnArquivoMFDnew.Name = "btnArquivoMFDnew"
        Me.btnArquivoMFDnew.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnArquivoMFDnew.Size = New System.Drawing.Size(70, 80)
        Me.btnArquivoMFDnew.TabIndex = 7
        Me.btnArquivoMFDnew.Text = "Arquivo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "MFD(F5)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'btnLMFCnew
        '
        Me.btnLMFCnew.AllowFocus = False
        Me.btnLMFCnew.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnLMFCnew.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnLMFCnew.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnLMFCnew.Appearance.Options.UseBackColor = True
        Me.btnLMFCnew.Appearance.Options.UseFont = True
        Me.btnLMFCnew.Appearance.Options.UseForeColor = True
        Me.btnLMFCnew.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.btnLMFCnew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLMFCnew.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ReimprimirFechamentoPadrao32x32
        Me.btnLMFCnew.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnLMFCnew.ImageOptions.ImageToTextIndent = 7
        Me.btnLMFCnew.Location = New System.Drawing.Point(246, 0)
        Me.btnLMFCnew.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnLMFCnew.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnLMFCnew.Name = "btnLMFCnew"
        Me.btnLMFCnew.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnLMFCnew.Size = New System.Drawing.Size(70, 80)
        Me.btnLMFCnew.TabIndex = 6
        Me.btnLMFCnew.Text = "LMFC" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        '
        'btnLMFSnew
        '
        Me.btnLMFSnew.AllowFocus = False
        Me.btnLMFSnew.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnLMFSnew.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnLMFSnew.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnLMFSnew.Appearance.Options.UseBackColor = True
        Me.btnLMFSnew.Appearance.Options.UseFont = True
        Me.btnLMFSnew.Appearance.Options.UseForeColor = True
        Me.btnLMFSnew.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.btnLMFSnew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLMFSnew.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ReimprimirFechamentoPadrao32x32
        Me.btnLMFSnew.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnLMFSnew.ImageOptions.ImageToTextIndent = 7
        Me.btnLMFSnew.Location = New System.Drawing.Point(176, 0)
        Me.btnLMFSnew.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnLMFSnew.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnLMFSnew.Name = "btnLMFSnew"
        Me.btnLMFSnew.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnLMFSnew.Size = New System.Drawing.Size(70, 80)
        Me.btnLMFSnew.TabIndex = 5
        Me.btnLMFSnew.Text = "LMFS" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F2)"
        '
        'btnLX
        '
        Me.btnLX.AllowFocus = False
        Me.btnLX.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnLX.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnLX.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnLX.Appearance.Options.UseBackColor = True
        Me.btnLX.Appearance.Options.UseFont = True
        Me.btnLX.Appearance.Options.UseForeColor = True
        Me.btnLX.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.btnLX.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLX.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ReimprimirFechamentoPadrao32x32
        Me.btnLX.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnLX.ImageOptions.ImageToTextIndent = 7
        Me.btnLX.Location = New System.Drawing.Point(106, 0)
        Me.btnLX.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnLX.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnLX.Name = "btnLX"
        Me.btnLX.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnLX.Size = New System.Drawing.Size(70, 80)
        Me.btnLX.TabIndex = 4
        Me.btnLX.Text = "Leitura X" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F1)"
        '
        'lcgRodape
        '
        Me.lcgRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgRodape.GroupBordersVisible = False
        Me.lcgRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.lciBtnLX, Me.lciBtnLMFS, Me.lciBtnLMFC, Me.lciBtnArquivoMFD, Me.lciBtnReducaoZ, Me.lciBtnStatusNFCe, Me.lciBtnInutilizarNFCenew, Me.lciSatAtivo, Me.lciSatStatusNew})
        Me.lcgRodape.Name = "Root"
        Me.lcgRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgRodape.Size = New System.Drawing.Size(1024, 80)
        Me.lcgRodape.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(106, 80)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(736, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(288, 80)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnLX
        '
        Me.lciBtnLX.Control = Me.btnLX
        Me.lciBtnLX.Location = New System.Drawing.Point(106, 0)
        Me.lciBtnLX.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnLX.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnLX.Name = "lciBtnLX"
        Me.lciBtnLX.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnLX.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnLX.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnLX.Tag = "btn"
        Me.lciBtnLX.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnLX.TextVisible = False
        '
        'lciBtnLMFS
        '
        Me.lciBtnLMFS.Control = Me.btnLMFSnew
        Me.lciBtnLMFS.Location = New System.Drawing.Point(176, 0)
        Me.lciBtnLMFS.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnLMFS.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnLMFS.Name = "lciBtnLMFS"
        Me.lciBtnLMFS.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnLMFS.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnLMFS.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnLMFS.Tag = "btn"
        Me.lciBtnLMFS.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnLMFS.TextVisible = False
        '
        'lciBtnLMFC
        '
        Me.lciBtnLMFC.Control = Me.btnLMFCnew
        Me.lciBtnLMFC.Location = New System.Drawing.Point(246, 0)
        Me.lciBtnLMFC.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnLMFC.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnLMFC.Name = "lciBtnLMFC"
        Me.lciBtnLMFC.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnLMFC.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnLMFC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnLMFC.Tag = "btn"
        Me.lciBtnLMFC.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnLMFC.TextVisible = False
        '
        'lciBtnArquivoMFD
        '
        Me.lciBtnArquivoMFD.Control = Me.btnArquivoMFDnew
        Me.lciBtnArquivoMFD.Location = New System.Drawing.Point(316, 0)
        Me.lciBtnArquivoMFD.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnArquivoMFD.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnArquivoMFD.Name = "lciBtnArquivoMFD"
        Me.lciBtnArquivoMFD.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnArquivoMFD.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnArquivoMFD.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnArquivoMFD.Tag = "btn"
        Me.lciBtnArquivoMFD.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnArquivoMFD.TextVisible = False
        '
        'lciBtnReducaoZ
        '
        Me.lciBtnReducaoZ.Control = Me.btnReducaoZnew
        Me.lciBtnReducaoZ.Location = New System.Drawing.Point(386, 0)
        Me.lciBtnReducaoZ.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnReducaoZ.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnReducaoZ.Name = "lciBtnReducaoZ"
        Me.lciBtnReducaoZ.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnReducaoZ.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnReducaoZ.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnReducaoZ.Tag = "btn"
        Me.lciBtnReducaoZ.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnReducaoZ.TextVisible = False
        '
        'lciBtnStatusNFCe
        '
        Me.lciBtnStatusNFCe.Control = Me.btnStatusNFCenew
        Me.lciBtnStatusNFCe.Location = New System.Drawing.Point(456, 0)
        Me.lciBtnStatusNFCe.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnStatusNFCe.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnStatusNFCe.Name = "lciBtnStatusNFCe"
        Me.lciBtnStatusNFCe.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnStatusNFCe.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnStatusNFCe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnStatusNFCe.Tag = "btn"
        Me.lciBtnStatusNFCe.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnStatusNFCe.TextVisible = False
        '
        'lciBtnInutilizarNFCenew
        '
        Me.lciBtnInutilizarNFCenew.Control = Me.btnInutilizarNFCe
        Me.lciBtnInutilizarNFCenew.Location = New System.Drawing.Point(526, 0)
        Me.lciBtnInutilizarNFCenew.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnInutilizarNFCenew.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnInutilizarNFCenew.Name = "lciBtnInutilizarNFCenew"
        Me.lciBtnInutilizarNFCenew.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnInutilizarNFCenew.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnInutilizarNFCenew.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnInutilizarNFCenew.Tag = "btn"
        Me.lciBtnInutilizarNFCenew.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnInutilizarNFCenew.TextVisible = False
        '
        'lciSatAtivo
        '
        Me.lciSatAtivo.Control = Me.btnSatAtivoNew
        Me.lciSatAtivo.Location = New System.Drawing.Point(596, 0)
        Me.lciSatAtivo.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciSatAtivo.MinSize = New System.Drawing.Size(70, 80)
        Me.lciSatAtivo.Name = "lciSatAtivo"
        Me.lciSatAtivo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciSatAtivo.Size = New System.Drawing.Size(70, 80)
        Me.lciSatAtivo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSatAtivo.Tag = "btn"
        Me.lciSatAtivo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciSatAtivo.TextVisible = False
        '
        'lciSatStatusNew
        '
        Me.lciSatStatusNew.Control = Me.btnSatStatusNew
        Me.lciSatStatusNew.Location = New System.Drawing.Point(666, 0)
        Me.lciSatStatusNew.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciSatStatusNew.MinSize = New System.Drawing.Size(70, 80)
        Me.lciSatStatusNew.Name = "lciSatStatusNew"
        Me.lciSatStatusNew.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciSatStatusNew.Size = New System.Drawing.Size(70, 80)
        Me.lciSatStatusNew.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSatStatusNew.Tag = "btn"
        Me.lciSatStatusNew.TextSize = New System.Drawing.Size(0, 0)
        Me.lciSatStatusNew.TextVisible = False
        '
        'lcBaseTitulo
        '
        Me.lcBaseTitulo.AllowCustomization = False
        Me.lcBaseTitulo.BackColor = System.Drawing.Color.White
        Me.lcBaseTitulo.Controls.Add(Me.lblStatus)
        Me.lcBaseTitulo.Controls.Add(Me.btnFechar)
        Me.lcBaseTitulo.Controls.Add(Me.lblTitulo)
        Me.lcBaseTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseTitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseTitulo.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseTitulo.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseTitulo.Name = "lcBaseTitulo"
        Me.lcBaseTitulo.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1055, 0, 650, 400)
        Me.lcBaseTitulo.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseTitulo.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseTitulo.Root = Me.lcgBaseTitulo
        Me.lcBaseTitulo.Size = New System.Drawing.Size(1024, 80)
        Me.lcBaseTitulo.TabIndex = 6
        Me.lcBaseTitulo.Text = "LayoutControl1"
        '
        'lblStatus
        '
        Me.lblStatus.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblStatus.Appearance.Options.UseFont = True
        Me.lblStatus.Appearance.Options.UseForeColor = True
        Me.lblStatus.Location = New System.Drawing.Point(552, 65)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(400, 13)
        Me.lblStatus.TabIndex = 6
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
        Me.lblTitulo.Location = New System.Drawing.Point(-2, 0)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(552, 80)
        Me.lblTitulo.TabIndex = 4
        Me.lblTitulo.Tag = "  Título"
        '
        'lcgBaseTitulo
        '
        Me.lcgBaseTitulo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBaseTitulo.GroupBordersVisible = False
        Me.lcgBaseTitulo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTitulo, Me.lciFechar, Me.lciStatus})
        Me.lcgBaseTitulo.Name = "Root"
        Me.lcgBaseTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgBaseTitulo.Size = New System.Drawing.Size(1024, 80)
        Me.lcgBaseTitulo.TextVisible = False
        '
        'lciTitulo
        '
        Me.lciTitulo.Control = Me.lblTitulo
        Me.lciTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciTitulo.MinSize = New System.Drawing.Size(204, 24)
        Me.lciTitulo.Name = "lciTitulo"
        Me.lciTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(-2, 0, 0, 0)
        Me.lciTitulo.Size = New System.Drawing.Size(550, 80)
        Me.lciTitulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTitulo.TextVisible = False
        '
        'lciFechar
        '
        Me.lciFechar.Control = Me.btnFechar
        Me.lciFechar.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.lciFechar.Location = New System.Drawing.Point(954, 0)
        Me.lciFechar.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciFechar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciFechar.Name = "lciFechar"
        Me.lciFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciFechar.Size = New System.Drawing.Size(70, 80)
        Me.lciFechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFechar.TextVisible = False
        '
        'lciStatus
        '
        Me.lciStatus.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciStatus.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciStatus.AppearanceItemCaption.Options.UseFont = True
        Me.lciStatus.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciStatus.Control = Me.lblStatus
        Me.lciStatus.ControlAlignment = System.Drawing.ContentAlignment.BottomRight
        Me.lciStatus.FillControlToClientArea = False
        Me.lciStatus.Location = New System.Drawing.Point(550, 0)
        Me.lciStatus.MaxSize = New System.Drawing.Size(404, 0)
        Me.lciStatus.MinSize = New System.Drawing.Size(404, 17)
        Me.lciStatus.Name = "lciStatus"
        Me.lciStatus.Size = New System.Drawing.Size(404, 80)
        Me.lciStatus.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciStatus.TextSize = New System.Drawing.Size(0, 0)
        Me.lciStatus.TextVisible = False
        '
        'frm_menu_fiscal
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseTitulo)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_menu_fiscal"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Menu Fiscal"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlNFCeOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewNfceOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlArquivos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewArquivos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFiscal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFiscal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDataFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDataFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDataInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDataInicial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTipoDocumento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLocalArquivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opcaoDestino.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcTecladoNFCe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabDownload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTipoDocumentoDownload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataInicialDownload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataFinalDownload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabEcf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDestino, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLocalArquivo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSelecaoArquivo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataInicialNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataFinalNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabSat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabNFCe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTecladoNFCe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNumeroSerieNfce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabArquivosPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcibtnReenviarArquivo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabNfceOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciListagemNFCeOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnLX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnLMFS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnLMFC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnArquivoMFD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnReducaoZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnStatusNFCe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnInutilizarNFCenew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSatAtivo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSatStatusNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseTitulo.ResumeLayout(False)
        CType(Me.lcgBaseTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFechar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
