Partial Class frm_microterminais_impressao
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_microterminais_impressao))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cmbSetorEstoque = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnTestCaixa = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbNumeroTerminal = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbModeloCaixa = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbIpCaixa = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbBipCaixa = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbEspacamentoCaixa = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbComunicacaoCaixa = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkAtivaCopia = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAtivaContingencia = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbSetorImpressao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbModeloProducao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbViasProducao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbIpProducao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbBipProducao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbEspacamentoProducao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnTestProducao = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbComunicacaoProducao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkDesativarImpressoraMaster = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbModeloContingencia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbViasContingencia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbIpContingencia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbBipContingencia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbEspacamentoContingencia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnTestContingencia = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbComunicacaoContingencia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbModeloCopia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbViasCopia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbIpCopia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbBipCopia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbEspacamentoCopia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnTestCopia = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbComunicacaoCopia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.grdControlTerminal = New DevExpress.XtraGrid.GridControl()
        Me.grdViewTerminal = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.abaPrincipal = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.abaImpressoraProducao = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaProducao = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblIpProducao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem59 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem60 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.abaContingencia = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblIpContingencia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaCopia = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblIpCopia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.abaListagem = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TabbedControlGroup3 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaProducao1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblIpCaixa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem17 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cboColunasCaixa = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cboColunasProducao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cmbSetorEstoque.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNumeroTerminal.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModeloCaixa.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIpCaixa.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBipCaixa.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEspacamentoCaixa.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbComunicacaoCaixa.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAtivaCopia.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAtivaContingencia.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSetorImpressao.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModeloProducao.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbViasProducao.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIpProducao.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBipProducao.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEspacamentoProducao.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbComunicacaoProducao.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDesativarImpressoraMaster.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModeloContingencia.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbViasContingencia.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIpContingencia.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBipContingencia.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEspacamentoContingencia.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbComunicacaoContingencia.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModeloCopia.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbViasCopia.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIpCopia.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBipCopia.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEspacamentoCopia.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbComunicacaoCopia.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlTerminal, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewTerminal, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaPrincipal, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaImpressoraProducao, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaProducao, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblIpProducao, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem59, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem60, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaContingencia, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblIpContingencia, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaCopia, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblIpCopia, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaListagem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup3, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaProducao1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblIpCaixa, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColunasCaixa.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColunasProducao.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.cboColunasProducao)
        Me.LayoutControl1.Controls.Add(Me.cboColunasCaixa)
        Me.LayoutControl1.Controls.Add(Me.cmbSetorEstoque)
        Me.LayoutControl1.Controls.Add(Me.btnTestCaixa)
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.LabelControl2)
        Me.LayoutControl1.Controls.Add(Me.btnSalvar)
        Me.LayoutControl1.Controls.Add(Me.cmbNumeroTerminal)
        Me.LayoutControl1.Controls.Add(Me.cmbModeloCaixa)
        Me.LayoutControl1.Controls.Add(Me.cmbIpCaixa)
        Me.LayoutControl1.Controls.Add(Me.cmbBipCaixa)
        Me.LayoutControl1.Controls.Add(Me.cmbEspacamentoCaixa)
        Me.LayoutControl1.Controls.Add(Me.cmbComunicacaoCaixa)
        Me.LayoutControl1.Controls.Add(Me.chkAtivaCopia)
        Me.LayoutControl1.Controls.Add(Me.chkAtivaContingencia)
        Me.LayoutControl1.Controls.Add(Me.cmbSetorImpressao)
        Me.LayoutControl1.Controls.Add(Me.cmbModeloProducao)
        Me.LayoutControl1.Controls.Add(Me.cmbViasProducao)
        Me.LayoutControl1.Controls.Add(Me.cmbIpProducao)
        Me.LayoutControl1.Controls.Add(Me.cmbBipProducao)
        Me.LayoutControl1.Controls.Add(Me.cmbEspacamentoProducao)
        Me.LayoutControl1.Controls.Add(Me.btnTestProducao)
        Me.LayoutControl1.Controls.Add(Me.cmbComunicacaoProducao)
        Me.LayoutControl1.Controls.Add(Me.chkDesativarImpressoraMaster)
        Me.LayoutControl1.Controls.Add(Me.cmbModeloContingencia)
        Me.LayoutControl1.Controls.Add(Me.cmbViasContingencia)
        Me.LayoutControl1.Controls.Add(Me.cmbIpContingencia)
        Me.LayoutControl1.Controls.Add(Me.cmbBipContingencia)
        Me.LayoutControl1.Controls.Add(Me.cmbEspacamentoContingencia)
        Me.LayoutControl1.Controls.Add(Me.btnTestContingencia)
        Me.LayoutControl1.Controls.Add(Me.cmbComunicacaoContingencia)
        Me.LayoutControl1.Controls.Add(Me.cmbModeloCopia)
        Me.LayoutControl1.Controls.Add(Me.cmbViasCopia)
        Me.LayoutControl1.Controls.Add(Me.cmbIpCopia)
        Me.LayoutControl1.Controls.Add(Me.cmbBipCopia)
        Me.LayoutControl1.Controls.Add(Me.cmbEspacamentoCopia)
        Me.LayoutControl1.Controls.Add(Me.btnTestCopia)
        Me.LayoutControl1.Controls.Add(Me.cmbComunicacaoCopia)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Controls.Add(Me.grdControlTerminal)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Padding = New System.Windows.Forms.Padding(40, 40, 20, 40)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1008, 661)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cmbSetorEstoque
        '
        Me.cmbSetorEstoque.Location = New System.Drawing.Point(698, 448)
        Me.cmbSetorEstoque.Name = "cmbSetorEstoque"
        Me.cmbSetorEstoque.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSetorEstoque.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSetorEstoque.Size = New System.Drawing.Size(96, 20)
        Me.cmbSetorEstoque.TabIndex = 228
        '
        'btnTestCaixa
        '
        Me.btnTestCaixa.ImageOptions.Image = CType(resources.GetObject("btnTestCaixa.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTestCaixa.Location = New System.Drawing.Point(811, 222)
        Me.btnTestCaixa.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnTestCaixa.MinimumSize = New System.Drawing.Size(40, 40)
        Me.btnTestCaixa.Name = "btnTestCaixa"
        Me.btnTestCaixa.Size = New System.Drawing.Size(40, 40)
        Me.btnTestCaixa.TabIndex = 203
        Me.btnTestCaixa.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(86, 30)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(162, 28)
        Me.LabelControl1.TabIndex = 25
        Me.LabelControl1.Text = "Microterminais |"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(252, 30)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(123, 28)
        Me.LabelControl2.TabIndex = 26
        Me.LabelControl2.Text = "Impressoras"
        '
        'btnSalvar
        '
        Me.btnSalvar.ImageOptions.Image = CType(resources.GetObject("btnSalvar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSalvar.Location = New System.Drawing.Point(799, 22)
        Me.btnSalvar.LookAndFeel.SkinName = "McSkin"
        Me.btnSalvar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSalvar.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnSalvar.MinimumSize = New System.Drawing.Size(150, 40)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnSalvar.Size = New System.Drawing.Size(150, 40)
        Me.btnSalvar.TabIndex = 23
        Me.btnSalvar.Text = "Salvar"
        '
        'cmbNumeroTerminal
        '
        Me.cmbNumeroTerminal.EnterMoveNextControl = True
        Me.cmbNumeroTerminal.Location = New System.Drawing.Point(54, 141)
        Me.cmbNumeroTerminal.MaximumSize = New System.Drawing.Size(270, 30)
        Me.cmbNumeroTerminal.MinimumSize = New System.Drawing.Size(0, 30)
        Me.cmbNumeroTerminal.Name = "cmbNumeroTerminal"
        Me.cmbNumeroTerminal.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbNumeroTerminal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cmbNumeroTerminal.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbNumeroTerminal.Properties.Appearance.Options.UseFont = True
        Me.cmbNumeroTerminal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbNumeroTerminal.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbNumeroTerminal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbNumeroTerminal.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbNumeroTerminal.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbNumeroTerminal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbNumeroTerminal.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbNumeroTerminal.Size = New System.Drawing.Size(270, 30)
        Me.cmbNumeroTerminal.TabIndex = 0
        '
        'cmbModeloCaixa
        '
        Me.cmbModeloCaixa.EnterMoveNextControl = True
        Me.cmbModeloCaixa.Location = New System.Drawing.Point(261, 238)
        Me.cmbModeloCaixa.MaximumSize = New System.Drawing.Size(142, 0)
        Me.cmbModeloCaixa.Name = "cmbModeloCaixa"
        Me.cmbModeloCaixa.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbModeloCaixa.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbModeloCaixa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbModeloCaixa.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbModeloCaixa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbModeloCaixa.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbModeloCaixa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbModeloCaixa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbModeloCaixa.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbModeloCaixa.Size = New System.Drawing.Size(142, 20)
        Me.cmbModeloCaixa.TabIndex = 1
        '
        'cmbIpCaixa
        '
        Me.cmbIpCaixa.EnterMoveNextControl = True
        Me.cmbIpCaixa.Location = New System.Drawing.Point(413, 238)
        Me.cmbIpCaixa.MaximumSize = New System.Drawing.Size(150, 0)
        Me.cmbIpCaixa.Name = "cmbIpCaixa"
        Me.cmbIpCaixa.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbIpCaixa.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbIpCaixa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbIpCaixa.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbIpCaixa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbIpCaixa.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbIpCaixa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbIpCaixa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbIpCaixa.Size = New System.Drawing.Size(150, 20)
        Me.cmbIpCaixa.TabIndex = 2
        '
        'cmbBipCaixa
        '
        Me.cmbBipCaixa.EnterMoveNextControl = True
        Me.cmbBipCaixa.Location = New System.Drawing.Point(573, 238)
        Me.cmbBipCaixa.MaximumSize = New System.Drawing.Size(70, 0)
        Me.cmbBipCaixa.Name = "cmbBipCaixa"
        Me.cmbBipCaixa.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbBipCaixa.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbBipCaixa.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbBipCaixa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmbBipCaixa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbBipCaixa.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbBipCaixa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbBipCaixa.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbBipCaixa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbBipCaixa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBipCaixa.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBipCaixa.Size = New System.Drawing.Size(70, 20)
        Me.cmbBipCaixa.TabIndex = 3
        '
        'cmbEspacamentoCaixa
        '
        Me.cmbEspacamentoCaixa.EnterMoveNextControl = True
        Me.cmbEspacamentoCaixa.Location = New System.Drawing.Point(657, 238)
        Me.cmbEspacamentoCaixa.MaximumSize = New System.Drawing.Size(80, 0)
        Me.cmbEspacamentoCaixa.Name = "cmbEspacamentoCaixa"
        Me.cmbEspacamentoCaixa.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbEspacamentoCaixa.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbEspacamentoCaixa.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbEspacamentoCaixa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmbEspacamentoCaixa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbEspacamentoCaixa.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbEspacamentoCaixa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbEspacamentoCaixa.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbEspacamentoCaixa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbEspacamentoCaixa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbEspacamentoCaixa.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbEspacamentoCaixa.Size = New System.Drawing.Size(80, 20)
        Me.cmbEspacamentoCaixa.TabIndex = 4
        '
        'cmbComunicacaoCaixa
        '
        Me.cmbComunicacaoCaixa.EnterMoveNextControl = True
        Me.cmbComunicacaoCaixa.Location = New System.Drawing.Point(77, 238)
        Me.cmbComunicacaoCaixa.MaximumSize = New System.Drawing.Size(145, 0)
        Me.cmbComunicacaoCaixa.Name = "cmbComunicacaoCaixa"
        Me.cmbComunicacaoCaixa.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbComunicacaoCaixa.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbComunicacaoCaixa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbComunicacaoCaixa.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbComunicacaoCaixa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbComunicacaoCaixa.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbComunicacaoCaixa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbComunicacaoCaixa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbComunicacaoCaixa.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbComunicacaoCaixa.Size = New System.Drawing.Size(145, 20)
        Me.cmbComunicacaoCaixa.TabIndex = 0
        '
        'chkAtivaCopia
        '
        Me.chkAtivaCopia.EnterMoveNextControl = True
        Me.chkAtivaCopia.Location = New System.Drawing.Point(54, 646)
        Me.chkAtivaCopia.Name = "chkAtivaCopia"
        Me.chkAtivaCopia.Properties.Caption = "Ativar Cópia"
        Me.chkAtivaCopia.Size = New System.Drawing.Size(883, 19)
        Me.chkAtivaCopia.TabIndex = 16
        '
        'chkAtivaContingencia
        '
        Me.chkAtivaContingencia.EnterMoveNextControl = True
        Me.chkAtivaContingencia.Location = New System.Drawing.Point(54, 504)
        Me.chkAtivaContingencia.Name = "chkAtivaContingencia"
        Me.chkAtivaContingencia.Properties.Caption = "Ativar Contingência"
        Me.chkAtivaContingencia.Size = New System.Drawing.Size(883, 19)
        Me.chkAtivaContingencia.TabIndex = 9
        '
        'cmbSetorImpressao
        '
        Me.cmbSetorImpressao.EnterMoveNextControl = True
        Me.cmbSetorImpressao.Location = New System.Drawing.Point(54, 351)
        Me.cmbSetorImpressao.MaximumSize = New System.Drawing.Size(270, 30)
        Me.cmbSetorImpressao.MinimumSize = New System.Drawing.Size(0, 30)
        Me.cmbSetorImpressao.Name = "cmbSetorImpressao"
        Me.cmbSetorImpressao.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbSetorImpressao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cmbSetorImpressao.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbSetorImpressao.Properties.Appearance.Options.UseFont = True
        Me.cmbSetorImpressao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbSetorImpressao.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbSetorImpressao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbSetorImpressao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbSetorImpressao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbSetorImpressao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSetorImpressao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSetorImpressao.Size = New System.Drawing.Size(270, 30)
        Me.cmbSetorImpressao.TabIndex = 1
        '
        'cmbModeloProducao
        '
        Me.cmbModeloProducao.EnterMoveNextControl = True
        Me.cmbModeloProducao.Location = New System.Drawing.Point(191, 448)
        Me.cmbModeloProducao.MaximumSize = New System.Drawing.Size(180, 0)
        Me.cmbModeloProducao.Name = "cmbModeloProducao"
        Me.cmbModeloProducao.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbModeloProducao.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbModeloProducao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbModeloProducao.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbModeloProducao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbModeloProducao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbModeloProducao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbModeloProducao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbModeloProducao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbModeloProducao.Size = New System.Drawing.Size(120, 20)
        Me.cmbModeloProducao.TabIndex = 4
        '
        'cmbViasProducao
        '
        Me.cmbViasProducao.EnterMoveNextControl = True
        Me.cmbViasProducao.Location = New System.Drawing.Point(320, 448)
        Me.cmbViasProducao.MaximumSize = New System.Drawing.Size(55, 0)
        Me.cmbViasProducao.Name = "cmbViasProducao"
        Me.cmbViasProducao.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbViasProducao.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbViasProducao.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbViasProducao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmbViasProducao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbViasProducao.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbViasProducao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbViasProducao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbViasProducao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbViasProducao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbViasProducao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbViasProducao.Size = New System.Drawing.Size(40, 20)
        Me.cmbViasProducao.TabIndex = 5
        '
        'cmbIpProducao
        '
        Me.cmbIpProducao.EnterMoveNextControl = True
        Me.cmbIpProducao.Location = New System.Drawing.Point(364, 448)
        Me.cmbIpProducao.MaximumSize = New System.Drawing.Size(150, 0)
        Me.cmbIpProducao.Name = "cmbIpProducao"
        Me.cmbIpProducao.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbIpProducao.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbIpProducao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbIpProducao.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbIpProducao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbIpProducao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbIpProducao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbIpProducao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbIpProducao.Size = New System.Drawing.Size(150, 20)
        Me.cmbIpProducao.TabIndex = 6
        '
        'cmbBipProducao
        '
        Me.cmbBipProducao.EnterMoveNextControl = True
        Me.cmbBipProducao.Location = New System.Drawing.Point(524, 448)
        Me.cmbBipProducao.MaximumSize = New System.Drawing.Size(70, 0)
        Me.cmbBipProducao.Name = "cmbBipProducao"
        Me.cmbBipProducao.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbBipProducao.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbBipProducao.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbBipProducao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmbBipProducao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbBipProducao.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbBipProducao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbBipProducao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbBipProducao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbBipProducao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBipProducao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBipProducao.Size = New System.Drawing.Size(70, 20)
        Me.cmbBipProducao.TabIndex = 7
        '
        'cmbEspacamentoProducao
        '
        Me.cmbEspacamentoProducao.EnterMoveNextControl = True
        Me.cmbEspacamentoProducao.Location = New System.Drawing.Point(608, 448)
        Me.cmbEspacamentoProducao.MaximumSize = New System.Drawing.Size(80, 0)
        Me.cmbEspacamentoProducao.Name = "cmbEspacamentoProducao"
        Me.cmbEspacamentoProducao.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbEspacamentoProducao.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbEspacamentoProducao.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbEspacamentoProducao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmbEspacamentoProducao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbEspacamentoProducao.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbEspacamentoProducao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbEspacamentoProducao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbEspacamentoProducao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbEspacamentoProducao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbEspacamentoProducao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbEspacamentoProducao.Size = New System.Drawing.Size(80, 20)
        Me.cmbEspacamentoProducao.TabIndex = 8
        '
        'btnTestProducao
        '
        Me.btnTestProducao.ImageOptions.Image = CType(resources.GetObject("btnTestProducao.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTestProducao.Location = New System.Drawing.Point(862, 432)
        Me.btnTestProducao.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnTestProducao.MinimumSize = New System.Drawing.Size(40, 40)
        Me.btnTestProducao.Name = "btnTestProducao"
        Me.btnTestProducao.Size = New System.Drawing.Size(40, 40)
        Me.btnTestProducao.TabIndex = 202
        Me.btnTestProducao.Visible = False
        '
        'cmbComunicacaoProducao
        '
        Me.cmbComunicacaoProducao.EnterMoveNextControl = True
        Me.cmbComunicacaoProducao.Location = New System.Drawing.Point(77, 448)
        Me.cmbComunicacaoProducao.MaximumSize = New System.Drawing.Size(145, 0)
        Me.cmbComunicacaoProducao.Name = "cmbComunicacaoProducao"
        Me.cmbComunicacaoProducao.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbComunicacaoProducao.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbComunicacaoProducao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbComunicacaoProducao.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbComunicacaoProducao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbComunicacaoProducao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbComunicacaoProducao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbComunicacaoProducao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbComunicacaoProducao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbComunicacaoProducao.Size = New System.Drawing.Size(110, 20)
        Me.cmbComunicacaoProducao.TabIndex = 3
        '
        'chkDesativarImpressoraMaster
        '
        Me.chkDesativarImpressoraMaster.EnterMoveNextControl = True
        Me.chkDesativarImpressoraMaster.Location = New System.Drawing.Point(334, 359)
        Me.chkDesativarImpressoraMaster.Name = "chkDesativarImpressoraMaster"
        Me.chkDesativarImpressoraMaster.Properties.Caption = "Desativar Setor "
        Me.chkDesativarImpressoraMaster.Size = New System.Drawing.Size(151, 19)
        Me.chkDesativarImpressoraMaster.TabIndex = 2
        '
        'cmbModeloContingencia
        '
        Me.cmbModeloContingencia.EnterMoveNextControl = True
        Me.cmbModeloContingencia.Location = New System.Drawing.Point(238, 589)
        Me.cmbModeloContingencia.MaximumSize = New System.Drawing.Size(180, 0)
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
        Me.cmbModeloContingencia.Size = New System.Drawing.Size(138, 20)
        Me.cmbModeloContingencia.TabIndex = 11
        '
        'cmbViasContingencia
        '
        Me.cmbViasContingencia.EnterMoveNextControl = True
        Me.cmbViasContingencia.Location = New System.Drawing.Point(385, 589)
        Me.cmbViasContingencia.MaximumSize = New System.Drawing.Size(55, 0)
        Me.cmbViasContingencia.Name = "cmbViasContingencia"
        Me.cmbViasContingencia.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbViasContingencia.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbViasContingencia.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbViasContingencia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmbViasContingencia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbViasContingencia.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbViasContingencia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbViasContingencia.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbViasContingencia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbViasContingencia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbViasContingencia.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbViasContingencia.Size = New System.Drawing.Size(55, 20)
        Me.cmbViasContingencia.TabIndex = 12
        '
        'cmbIpContingencia
        '
        Me.cmbIpContingencia.EnterMoveNextControl = True
        Me.cmbIpContingencia.Location = New System.Drawing.Point(450, 589)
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
        Me.cmbIpContingencia.TabIndex = 13
        '
        'cmbBipContingencia
        '
        Me.cmbBipContingencia.EnterMoveNextControl = True
        Me.cmbBipContingencia.Location = New System.Drawing.Point(610, 589)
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
        Me.cmbBipContingencia.TabIndex = 14
        '
        'cmbEspacamentoContingencia
        '
        Me.cmbEspacamentoContingencia.EnterMoveNextControl = True
        Me.cmbEspacamentoContingencia.Location = New System.Drawing.Point(690, 589)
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
        Me.cmbEspacamentoContingencia.TabIndex = 15
        '
        'btnTestContingencia
        '
        Me.btnTestContingencia.ImageOptions.Image = CType(resources.GetObject("btnTestContingencia.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTestContingencia.Location = New System.Drawing.Point(780, 573)
        Me.btnTestContingencia.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnTestContingencia.MinimumSize = New System.Drawing.Size(40, 40)
        Me.btnTestContingencia.Name = "btnTestContingencia"
        Me.btnTestContingencia.Size = New System.Drawing.Size(40, 40)
        Me.btnTestContingencia.TabIndex = 201
        Me.btnTestContingencia.Visible = False
        '
        'cmbComunicacaoContingencia
        '
        Me.cmbComunicacaoContingencia.EnterMoveNextControl = True
        Me.cmbComunicacaoContingencia.Location = New System.Drawing.Point(77, 589)
        Me.cmbComunicacaoContingencia.MaximumSize = New System.Drawing.Size(145, 0)
        Me.cmbComunicacaoContingencia.Name = "cmbComunicacaoContingencia"
        Me.cmbComunicacaoContingencia.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbComunicacaoContingencia.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbComunicacaoContingencia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbComunicacaoContingencia.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbComunicacaoContingencia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbComunicacaoContingencia.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbComunicacaoContingencia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbComunicacaoContingencia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbComunicacaoContingencia.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbComunicacaoContingencia.Size = New System.Drawing.Size(145, 20)
        Me.cmbComunicacaoContingencia.TabIndex = 10
        '
        'cmbModeloCopia
        '
        Me.cmbModeloCopia.EnterMoveNextControl = True
        Me.cmbModeloCopia.Location = New System.Drawing.Point(241, 731)
        Me.cmbModeloCopia.MaximumSize = New System.Drawing.Size(180, 0)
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
        Me.cmbModeloCopia.Size = New System.Drawing.Size(138, 20)
        Me.cmbModeloCopia.TabIndex = 18
        '
        'cmbViasCopia
        '
        Me.cmbViasCopia.EnterMoveNextControl = True
        Me.cmbViasCopia.Location = New System.Drawing.Point(388, 731)
        Me.cmbViasCopia.MaximumSize = New System.Drawing.Size(55, 0)
        Me.cmbViasCopia.Name = "cmbViasCopia"
        Me.cmbViasCopia.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbViasCopia.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbViasCopia.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbViasCopia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmbViasCopia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbViasCopia.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbViasCopia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbViasCopia.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbViasCopia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbViasCopia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbViasCopia.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbViasCopia.Size = New System.Drawing.Size(55, 20)
        Me.cmbViasCopia.TabIndex = 19
        '
        'cmbIpCopia
        '
        Me.cmbIpCopia.EnterMoveNextControl = True
        Me.cmbIpCopia.Location = New System.Drawing.Point(453, 731)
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
        Me.cmbIpCopia.TabIndex = 20
        '
        'cmbBipCopia
        '
        Me.cmbBipCopia.EnterMoveNextControl = True
        Me.cmbBipCopia.Location = New System.Drawing.Point(613, 731)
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
        Me.cmbBipCopia.TabIndex = 21
        '
        'cmbEspacamentoCopia
        '
        Me.cmbEspacamentoCopia.EnterMoveNextControl = True
        Me.cmbEspacamentoCopia.Location = New System.Drawing.Point(693, 731)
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
        Me.cmbEspacamentoCopia.TabIndex = 22
        '
        'btnTestCopia
        '
        Me.btnTestCopia.ImageOptions.Image = CType(resources.GetObject("btnTestCopia.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTestCopia.Location = New System.Drawing.Point(783, 715)
        Me.btnTestCopia.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnTestCopia.MinimumSize = New System.Drawing.Size(40, 40)
        Me.btnTestCopia.Name = "btnTestCopia"
        Me.btnTestCopia.Size = New System.Drawing.Size(40, 40)
        Me.btnTestCopia.TabIndex = 200
        Me.btnTestCopia.Visible = False
        '
        'cmbComunicacaoCopia
        '
        Me.cmbComunicacaoCopia.EnterMoveNextControl = True
        Me.cmbComunicacaoCopia.Location = New System.Drawing.Point(77, 731)
        Me.cmbComunicacaoCopia.MaximumSize = New System.Drawing.Size(145, 0)
        Me.cmbComunicacaoCopia.Name = "cmbComunicacaoCopia"
        Me.cmbComunicacaoCopia.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbComunicacaoCopia.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbComunicacaoCopia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbComunicacaoCopia.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbComunicacaoCopia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbComunicacaoCopia.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbComunicacaoCopia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbComunicacaoCopia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbComunicacaoCopia.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbComunicacaoCopia.Size = New System.Drawing.Size(145, 20)
        Me.cmbComunicacaoCopia.TabIndex = 17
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
        'grdControlTerminal
        '
        Me.grdControlTerminal.Location = New System.Drawing.Point(54, 351)
        Me.grdControlTerminal.MainView = Me.grdViewTerminal
        Me.grdControlTerminal.MinimumSize = New System.Drawing.Size(0, 200)
        Me.grdControlTerminal.Name = "grdControlTerminal"
        Me.grdControlTerminal.Size = New System.Drawing.Size(883, 423)
        Me.grdControlTerminal.TabIndex = 205
        Me.grdControlTerminal.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewTerminal})
        '
        'grdViewTerminal
        '
        Me.grdViewTerminal.GridControl = Me.grdControlTerminal
        Me.grdViewTerminal.Name = "grdViewTerminal"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.False
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem27, Me.LayoutControlItem23, Me.EmptySpaceItem6, Me.LayoutControlItem32, Me.EmptySpaceItem7, Me.EmptySpaceItem1, Me.EmptySpaceItem9, Me.SimpleSeparator1, Me.abaPrincipal, Me.EmptySpaceItem10, Me.TabbedControlGroup3, Me.EmptySpaceItem4, Me.EmptySpaceItem17, Me.LayoutControlItem29})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(40, 40, 20, 40)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(991, 838)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.LabelControl1
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(44, 0)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(166, 53)
        Me.LayoutControlItem27.Text = "LayoutControlItem7"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.LabelControl2
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(210, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(127, 53)
        Me.LayoutControlItem23.Text = "LayoutControlItem6"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(337, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(420, 53)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.btnSalvar
        Me.LayoutControlItem32.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LayoutControlItem32.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(757, 0)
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
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(911, 10)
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
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(911, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 768)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(916, 10)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(911, 10)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 53)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(911, 2)
        '
        'abaPrincipal
        '
        Me.abaPrincipal.Location = New System.Drawing.Point(0, 295)
        Me.abaPrincipal.Name = "abaPrincipal"
        Me.abaPrincipal.SelectedTabPage = Me.abaImpressoraProducao
        Me.abaPrincipal.SelectedTabPageIndex = 0
        Me.abaPrincipal.Size = New System.Drawing.Size(911, 473)
        Me.abaPrincipal.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.abaImpressoraProducao, Me.abaListagem})
        '
        'abaImpressoraProducao
        '
        Me.abaImpressoraProducao.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.abaImpressoraProducao.AppearanceTabPage.Header.Options.UseFont = True
        Me.abaImpressoraProducao.CustomizationFormText = "Setores de Impressão"
        Me.abaImpressoraProducao.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.abaProducao, Me.LayoutControlItem60, Me.EmptySpaceItem5, Me.EmptySpaceItem13, Me.LayoutControlItem1, Me.EmptySpaceItem3, Me.abaContingencia, Me.EmptySpaceItem8, Me.LayoutControlItem2, Me.abaCopia, Me.EmptySpaceItem14})
        Me.abaImpressoraProducao.Location = New System.Drawing.Point(0, 0)
        Me.abaImpressoraProducao.Name = "abaImpressoraProducao"
        Me.abaImpressoraProducao.Size = New System.Drawing.Size(887, 427)
        Me.abaImpressoraProducao.Text = "Impressora de Produção"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.cmbSetorImpressao
        Me.LayoutControlItem7.CustomizationFormText = "Tipo de Comunicação"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(280, 45)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(280, 45)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(280, 45)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Setor"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'abaProducao
        '
        Me.abaProducao.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.abaProducao.AppearanceGroup.Options.UseFont = True
        Me.abaProducao.CustomizationFormText = "Produção"
        Me.abaProducao.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.LayoutControlItem15, Me.lblIpProducao, Me.LayoutControlItem16, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem59, Me.EmptySpaceItem16, Me.LayoutControlItem31, Me.LayoutControlItem34})
        Me.abaProducao.Location = New System.Drawing.Point(0, 45)
        Me.abaProducao.Name = "abaProducao"
        Me.abaProducao.Padding = New DevExpress.XtraLayout.Utils.Padding(20, 20, 15, 5)
        Me.abaProducao.Size = New System.Drawing.Size(887, 98)
        Me.abaProducao.Text = "Produção"
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.cmbModeloProducao
        Me.LayoutControlItem13.CustomizationFormText = "Modelo da Impressora"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(114, 0)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(124, 0)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(124, 44)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "Modelo da Impressora"
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.cmbViasProducao
        Me.LayoutControlItem15.CustomizationFormText = "Bip"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(238, 0)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(49, 40)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(49, 40)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(49, 44)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 0, 0, 0)
        Me.LayoutControlItem15.Text = "Vias"
        Me.LayoutControlItem15.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(120, 13)
        '
        'lblIpProducao
        '
        Me.lblIpProducao.Control = Me.cmbIpProducao
        Me.lblIpProducao.CustomizationFormText = "Endereço IP / Porta COM"
        Me.lblIpProducao.Location = New System.Drawing.Point(287, 0)
        Me.lblIpProducao.MaxSize = New System.Drawing.Size(160, 0)
        Me.lblIpProducao.MinSize = New System.Drawing.Size(160, 40)
        Me.lblIpProducao.Name = "lblIpProducao"
        Me.lblIpProducao.Size = New System.Drawing.Size(160, 44)
        Me.lblIpProducao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblIpProducao.Text = "Endereço IP / Porta COM"
        Me.lblIpProducao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lblIpProducao.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.cmbBipProducao
        Me.LayoutControlItem16.CustomizationFormText = "Bip"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(447, 0)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(84, 0)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(80, 40)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(84, 44)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "Bip"
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.cmbEspacamentoProducao
        Me.LayoutControlItem8.CustomizationFormText = "Espaçamento"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(531, 0)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(90, 0)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(90, 40)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(90, 44)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "Espaçamento"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btnTestProducao
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(785, 0)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(56, 44)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "LayoutControlItem18"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        Me.LayoutControlItem9.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem59
        '
        Me.LayoutControlItem59.Control = Me.cmbComunicacaoProducao
        Me.LayoutControlItem59.CustomizationFormText = "Tipo de Comunicação"
        Me.LayoutControlItem59.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem59.MaxSize = New System.Drawing.Size(114, 0)
        Me.LayoutControlItem59.MinSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem59.Name = "LayoutControlItem59"
        Me.LayoutControlItem59.Size = New System.Drawing.Size(114, 44)
        Me.LayoutControlItem59.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem59.Text = "Tipo de Comunicação"
        Me.LayoutControlItem59.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem59.TextSize = New System.Drawing.Size(120, 13)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(0, 44)
        Me.EmptySpaceItem16.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(841, 10)
        Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem16.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.cmbSetorEstoque
        Me.LayoutControlItem31.Location = New System.Drawing.Point(621, 0)
        Me.LayoutControlItem31.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem31.MinSize = New System.Drawing.Size(100, 40)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(100, 44)
        Me.LayoutControlItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem31.Text = "Setor de Estoque"
        Me.LayoutControlItem31.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem60
        '
        Me.LayoutControlItem60.Control = Me.chkDesativarImpressoraMaster
        Me.LayoutControlItem60.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem60.Location = New System.Drawing.Point(280, 0)
        Me.LayoutControlItem60.MaxSize = New System.Drawing.Size(155, 30)
        Me.LayoutControlItem60.MinSize = New System.Drawing.Size(155, 30)
        Me.LayoutControlItem60.Name = "LayoutControlItem60"
        Me.LayoutControlItem60.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 2)
        Me.LayoutControlItem60.Size = New System.Drawing.Size(155, 45)
        Me.LayoutControlItem60.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem60.Text = "LayoutControlItem1"
        Me.LayoutControlItem60.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem60.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(435, 0)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(452, 45)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 143)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(916, 10)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(887, 10)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem13.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkAtivaContingencia
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 153)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(887, 23)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 176)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(916, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(887, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'abaContingencia
        '
        Me.abaContingencia.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.abaContingencia.AppearanceGroup.Options.UseFont = True
        Me.abaContingencia.CustomizationFormText = "Impressora de Expedição"
        Me.abaContingencia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem12, Me.lblIpContingencia, Me.LayoutControlItem14, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.EmptySpaceItem11})
        Me.abaContingencia.Location = New System.Drawing.Point(0, 186)
        Me.abaContingencia.Name = "abaContingencia"
        Me.abaContingencia.Padding = New DevExpress.XtraLayout.Utils.Padding(20, 20, 15, 5)
        Me.abaContingencia.Size = New System.Drawing.Size(887, 99)
        Me.abaContingencia.Text = "Contingência"
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.cmbModeloContingencia
        Me.LayoutControlItem11.CustomizationFormText = "Modelo da Impressora"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(161, 0)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(142, 0)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(142, 40)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(142, 45)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "Modelo da Impressora"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.cmbViasContingencia
        Me.LayoutControlItem12.CustomizationFormText = "Bip"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(303, 0)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(70, 40)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(70, 40)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(70, 45)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 0, 0, 0)
        Me.LayoutControlItem12.Text = "Vias"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(120, 13)
        '
        'lblIpContingencia
        '
        Me.lblIpContingencia.Control = Me.cmbIpContingencia
        Me.lblIpContingencia.CustomizationFormText = "Endereço IP / Porta COM"
        Me.lblIpContingencia.Location = New System.Drawing.Point(373, 0)
        Me.lblIpContingencia.MaxSize = New System.Drawing.Size(160, 0)
        Me.lblIpContingencia.MinSize = New System.Drawing.Size(160, 40)
        Me.lblIpContingencia.Name = "lblIpContingencia"
        Me.lblIpContingencia.Size = New System.Drawing.Size(160, 45)
        Me.lblIpContingencia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblIpContingencia.Text = "Endereço IP / Porta COM"
        Me.lblIpContingencia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lblIpContingencia.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.cmbBipContingencia
        Me.LayoutControlItem14.CustomizationFormText = "Bip"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(533, 0)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(84, 0)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(80, 40)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(80, 55)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "Bip"
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.cmbEspacamentoContingencia
        Me.LayoutControlItem18.CustomizationFormText = "Espaçamento"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(613, 0)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(90, 0)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(90, 40)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(90, 55)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.Text = "Espaçamento"
        Me.LayoutControlItem18.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.btnTestContingencia
        Me.LayoutControlItem19.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(703, 0)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(138, 55)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.Text = "LayoutControlItem18"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        Me.LayoutControlItem19.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.cmbComunicacaoContingencia
        Me.LayoutControlItem20.CustomizationFormText = "Tipo de Comunicação"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(184, 45)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(142, 45)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(161, 45)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.Text = "Tipo de Comunicação"
        Me.LayoutControlItem20.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(120, 13)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 45)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(533, 10)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 285)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(916, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(887, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkAtivaCopia
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 295)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(887, 23)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'abaCopia
        '
        Me.abaCopia.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.abaCopia.AppearanceGroup.Options.UseFont = True
        Me.abaCopia.CustomizationFormText = "Impressora de Expedição"
        Me.abaCopia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem22, Me.LayoutControlItem24, Me.lblIpCopia, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.LayoutControlItem30, Me.LayoutControlItem28, Me.EmptySpaceItem12})
        Me.abaCopia.Location = New System.Drawing.Point(0, 328)
        Me.abaCopia.Name = "abaCopia"
        Me.abaCopia.Padding = New DevExpress.XtraLayout.Utils.Padding(20, 20, 15, 5)
        Me.abaCopia.Size = New System.Drawing.Size(887, 99)
        Me.abaCopia.Text = "Cópia"
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.cmbModeloCopia
        Me.LayoutControlItem22.CustomizationFormText = "Modelo da Impressora"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(164, 0)
        Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(142, 0)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(142, 40)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(142, 45)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.Text = "Modelo da Impressora"
        Me.LayoutControlItem22.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.cmbViasCopia
        Me.LayoutControlItem24.CustomizationFormText = "Bip"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(306, 0)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(70, 40)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(70, 40)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(70, 45)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 0, 0, 0)
        Me.LayoutControlItem24.Text = "Vias"
        Me.LayoutControlItem24.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(120, 13)
        '
        'lblIpCopia
        '
        Me.lblIpCopia.Control = Me.cmbIpCopia
        Me.lblIpCopia.CustomizationFormText = "Endereço IP / Porta COM"
        Me.lblIpCopia.Location = New System.Drawing.Point(376, 0)
        Me.lblIpCopia.MaxSize = New System.Drawing.Size(160, 0)
        Me.lblIpCopia.MinSize = New System.Drawing.Size(160, 40)
        Me.lblIpCopia.Name = "lblIpCopia"
        Me.lblIpCopia.Size = New System.Drawing.Size(160, 45)
        Me.lblIpCopia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblIpCopia.Text = "Endereço IP / Porta COM"
        Me.lblIpCopia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lblIpCopia.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.cmbBipCopia
        Me.LayoutControlItem25.CustomizationFormText = "Bip"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(536, 0)
        Me.LayoutControlItem25.MaxSize = New System.Drawing.Size(84, 0)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(80, 40)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(80, 45)
        Me.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem25.Text = "Bip"
        Me.LayoutControlItem25.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.cmbEspacamentoCopia
        Me.LayoutControlItem26.CustomizationFormText = "Espaçamento"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(616, 0)
        Me.LayoutControlItem26.MaxSize = New System.Drawing.Size(90, 0)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(90, 40)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(90, 45)
        Me.LayoutControlItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem26.Text = "Espaçamento"
        Me.LayoutControlItem26.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.btnTestCopia
        Me.LayoutControlItem30.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(706, 0)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(135, 45)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.Text = "LayoutControlItem18"
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        Me.LayoutControlItem30.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.cmbComunicacaoCopia
        Me.LayoutControlItem28.CustomizationFormText = "Tipo de Comunicação"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem28.MaxSize = New System.Drawing.Size(184, 45)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(142, 45)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(164, 45)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.Text = "Tipo de Comunicação"
        Me.LayoutControlItem28.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(120, 13)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 45)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(841, 10)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(0, 318)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(916, 10)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(887, 10)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem14.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'abaListagem
        '
        Me.abaListagem.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.abaListagem.AppearanceTabPage.Header.Options.UseFont = True
        Me.abaListagem.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10})
        Me.abaListagem.Location = New System.Drawing.Point(0, 0)
        Me.abaListagem.Name = "abaListagem"
        Me.abaListagem.Size = New System.Drawing.Size(887, 427)
        Me.abaListagem.Text = "Listagem"
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.grdControlTerminal
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(887, 427)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 285)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(916, 10)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(911, 10)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabbedControlGroup3
        '
        Me.TabbedControlGroup3.Location = New System.Drawing.Point(0, 85)
        Me.TabbedControlGroup3.Name = "TabbedControlGroup3"
        Me.TabbedControlGroup3.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup3.SelectedTabPageIndex = 0
        Me.TabbedControlGroup3.Size = New System.Drawing.Size(911, 190)
        Me.TabbedControlGroup3.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup2.AppearanceTabPage.Header.Options.UseFont = True
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.abaProducao1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(887, 144)
        Me.LayoutControlGroup2.Text = "Selecione o Terminal"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.Control = Me.cmbNumeroTerminal
        Me.LayoutControlItem3.CustomizationFormText = "Tipo de Comunicação"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(280, 45)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(280, 45)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(887, 45)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Nº Terminal"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'abaProducao1
        '
        Me.abaProducao1.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.abaProducao1.AppearanceGroup.Options.UseFont = True
        Me.abaProducao1.CustomizationFormText = "Produção"
        Me.abaProducao1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.lblIpCaixa, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem17, Me.EmptySpaceItem15, Me.LayoutControlItem21, Me.LayoutControlItem33})
        Me.abaProducao1.Location = New System.Drawing.Point(0, 45)
        Me.abaProducao1.Name = "abaProducao1"
        Me.abaProducao1.Padding = New DevExpress.XtraLayout.Utils.Padding(20, 20, 15, 5)
        Me.abaProducao1.Size = New System.Drawing.Size(887, 99)
        Me.abaProducao1.Text = "Impressora Caixa"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.cmbModeloCaixa
        Me.LayoutControlItem4.CustomizationFormText = "Modelo da Impressora"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(184, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(152, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(152, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(152, 45)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Modelo da Impressora"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(120, 13)
        '
        'lblIpCaixa
        '
        Me.lblIpCaixa.Control = Me.cmbIpCaixa
        Me.lblIpCaixa.CustomizationFormText = "Endereço IP / Porta COM"
        Me.lblIpCaixa.Location = New System.Drawing.Point(336, 0)
        Me.lblIpCaixa.MaxSize = New System.Drawing.Size(160, 0)
        Me.lblIpCaixa.MinSize = New System.Drawing.Size(160, 40)
        Me.lblIpCaixa.Name = "lblIpCaixa"
        Me.lblIpCaixa.Size = New System.Drawing.Size(160, 45)
        Me.lblIpCaixa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblIpCaixa.Text = "Endereço IP / Porta COM"
        Me.lblIpCaixa.TextLocation = DevExpress.Utils.Locations.Top
        Me.lblIpCaixa.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.cmbBipCaixa
        Me.LayoutControlItem5.CustomizationFormText = "Bip"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(496, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(84, 0)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(80, 40)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(84, 45)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Bip"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.cmbEspacamentoCaixa
        Me.LayoutControlItem6.CustomizationFormText = "Espaçamento"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(580, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(90, 0)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(90, 40)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(90, 45)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Espaçamento"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.cmbComunicacaoCaixa
        Me.LayoutControlItem17.CustomizationFormText = "Tipo de Comunicação"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(184, 45)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(142, 45)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(184, 45)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "Tipo de Comunicação"
        Me.LayoutControlItem17.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(120, 13)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(0, 45)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(841, 10)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem15.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.btnTestCaixa
        Me.LayoutControlItem21.Location = New System.Drawing.Point(734, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(107, 45)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        Me.LayoutControlItem21.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 75)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(916, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(911, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(0, 275)
        Me.EmptySpaceItem17.MaxSize = New System.Drawing.Size(916, 10)
        Me.EmptySpaceItem17.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(911, 10)
        Me.EmptySpaceItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem17.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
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
        'cboColunasCaixa
        '
        Me.cboColunasCaixa.Location = New System.Drawing.Point(747, 238)
        Me.cboColunasCaixa.Name = "cboColunasCaixa"
        Me.cboColunasCaixa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColunasCaixa.Size = New System.Drawing.Size(60, 20)
        Me.cboColunasCaixa.TabIndex = 229
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.cboColunasCaixa
        Me.LayoutControlItem33.Location = New System.Drawing.Point(670, 0)
        Me.LayoutControlItem33.MaxSize = New System.Drawing.Size(64, 0)
        Me.LayoutControlItem33.MinSize = New System.Drawing.Size(64, 24)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(64, 45)
        Me.LayoutControlItem33.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem33.Text = "Colunas"
        Me.LayoutControlItem33.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(120, 13)
        '
        'cboColunasProducao
        '
        Me.cboColunasProducao.Location = New System.Drawing.Point(798, 448)
        Me.cboColunasProducao.Name = "cboColunasProducao"
        Me.cboColunasProducao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColunasProducao.Size = New System.Drawing.Size(60, 20)
        Me.cboColunasProducao.TabIndex = 230
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.cboColunasProducao
        Me.LayoutControlItem34.Location = New System.Drawing.Point(721, 0)
        Me.LayoutControlItem34.MaxSize = New System.Drawing.Size(64, 0)
        Me.LayoutControlItem34.MinSize = New System.Drawing.Size(64, 24)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(64, 44)
        Me.LayoutControlItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem34.Text = "Colunas"
        Me.LayoutControlItem34.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(120, 13)
        '
        'frm_microterminais_impressao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 661)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_microterminais_impressao"
        Me.ShowInTaskbar = False
        Me.Text = "frm_microterminais_impressao"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cmbSetorEstoque.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNumeroTerminal.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbModeloCaixa.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIpCaixa.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBipCaixa.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEspacamentoCaixa.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbComunicacaoCaixa.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAtivaCopia.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAtivaContingencia.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSetorImpressao.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbModeloProducao.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbViasProducao.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIpProducao.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBipProducao.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEspacamentoProducao.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbComunicacaoProducao.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDesativarImpressoraMaster.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbModeloContingencia.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbViasContingencia.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIpContingencia.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBipContingencia.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEspacamentoContingencia.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbComunicacaoContingencia.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbModeloCopia.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbViasCopia.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIpCopia.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBipCopia.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEspacamentoCopia.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbComunicacaoCopia.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlTerminal, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewTerminal, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaPrincipal, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaImpressoraProducao, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaProducao, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblIpProducao, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem59, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem60, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaContingencia, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblIpContingencia, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaCopia, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblIpCopia, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaListagem, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup3, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaProducao1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblIpCaixa, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColunasCaixa.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColunasProducao.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
