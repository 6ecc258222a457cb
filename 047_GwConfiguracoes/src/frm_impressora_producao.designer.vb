Partial Class frm_impressora_producao
    Inherits System.Windows.Forms.Form

    'Obs: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_impressora_producao))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cboColunas = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSetorEstoque = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboLayoutImpressao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbTentativasImpressao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.chkDesativarImpressoraMaster = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAtivaContingencia = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbSetorImpressao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkAtivaCopia = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbModeloCopia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbViasCopia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbIpCopia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbBipCopia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbEspacamentoCopia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnTestCopia = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbComunicacaoCopia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbModeloContingencia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbViasContingencia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbIpContingencia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbBipContingencia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbEspacamentoContingencia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnTestContingencia = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbComunicacaoContingencia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbModeloProducao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbViasProducao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbIpProducao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbBipProducao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbEspacamentoProducao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnTestProducao = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbComunicacaoProducao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.grdControl = New DevExpress.XtraGrid.GridControl()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.abaPrincipal = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.abaSetorImpressao = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaProducao = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblIpProducao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaContingencia = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblIpContingencia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaCopia = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblIpCopia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.abaListagem = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLayoutImpressao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CheckEdit2 = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.chkObsSepada = New DevExpress.XtraEditors.CheckEdit()
        Me.lciobsseparada = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cboColunas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSetorEstoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboLayoutImpressao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTentativasImpressao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDesativarImpressoraMaster.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAtivaContingencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSetorImpressao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAtivaCopia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModeloCopia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbViasCopia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIpCopia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBipCopia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEspacamentoCopia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbComunicacaoCopia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModeloContingencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbViasContingencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIpContingencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBipContingencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEspacamentoContingencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbComunicacaoContingencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModeloProducao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbViasProducao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIpProducao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBipProducao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEspacamentoProducao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbComunicacaoProducao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaPrincipal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaSetorImpressao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaProducao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblIpProducao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaContingencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblIpContingencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaCopia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblIpCopia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaListagem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLayoutImpressao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkObsSepada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciobsseparada, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.chkObsSepada)
        Me.LayoutControl1.Controls.Add(Me.cboColunas)
        Me.LayoutControl1.Controls.Add(Me.cmbSetorEstoque)
        Me.LayoutControl1.Controls.Add(Me.cboLayoutImpressao)
        Me.LayoutControl1.Controls.Add(Me.cmbTentativasImpressao)
        Me.LayoutControl1.Controls.Add(Me.LabelControl3)
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.LabelControl2)
        Me.LayoutControl1.Controls.Add(Me.btnSalvar)
        Me.LayoutControl1.Controls.Add(Me.chkDesativarImpressoraMaster)
        Me.LayoutControl1.Controls.Add(Me.chkAtivaContingencia)
        Me.LayoutControl1.Controls.Add(Me.cmbSetorImpressao)
        Me.LayoutControl1.Controls.Add(Me.chkAtivaCopia)
        Me.LayoutControl1.Controls.Add(Me.cmbModeloCopia)
        Me.LayoutControl1.Controls.Add(Me.cmbViasCopia)
        Me.LayoutControl1.Controls.Add(Me.cmbIpCopia)
        Me.LayoutControl1.Controls.Add(Me.cmbBipCopia)
        Me.LayoutControl1.Controls.Add(Me.cmbEspacamentoCopia)
        Me.LayoutControl1.Controls.Add(Me.btnTestCopia)
        Me.LayoutControl1.Controls.Add(Me.cmbComunicacaoCopia)
        Me.LayoutControl1.Controls.Add(Me.cmbModeloContingencia)
        Me.LayoutControl1.Controls.Add(Me.cmbViasContingencia)
        Me.LayoutControl1.Controls.Add(Me.cmbIpContingencia)
        Me.LayoutControl1.Controls.Add(Me.cmbBipContingencia)
        Me.LayoutControl1.Controls.Add(Me.cmbEspacamentoContingencia)
        Me.LayoutControl1.Controls.Add(Me.btnTestContingencia)
        Me.LayoutControl1.Controls.Add(Me.cmbComunicacaoContingencia)
        Me.LayoutControl1.Controls.Add(Me.cmbModeloProducao)
        Me.LayoutControl1.Controls.Add(Me.cmbViasProducao)
        Me.LayoutControl1.Controls.Add(Me.cmbIpProducao)
        Me.LayoutControl1.Controls.Add(Me.cmbBipProducao)
        Me.LayoutControl1.Controls.Add(Me.cmbEspacamentoProducao)
        Me.LayoutControl1.Controls.Add(Me.btnTestProducao)
        Me.LayoutControl1.Controls.Add(Me.cmbComunicacaoProducao)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Controls.Add(Me.grdControl)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Padding = New System.Windows.Forms.Padding(40)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1024, 700)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cboColunas
        '
        Me.cboColunas.Location = New System.Drawing.Point(825, 291)
        Me.cboColunas.Name = "cboColunas"
        Me.cboColunas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColunas.Size = New System.Drawing.Size(60, 20)
        Me.cboColunas.TabIndex = 230
        '
        'cmbSetorEstoque
        '
        Me.cmbSetorEstoque.Location = New System.Drawing.Point(725, 291)
        Me.cmbSetorEstoque.Name = "cmbSetorEstoque"
        Me.cmbSetorEstoque.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSetorEstoque.Properties.PopupFormMinSize = New System.Drawing.Size(180, 0)
        Me.cmbSetorEstoque.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSetorEstoque.Size = New System.Drawing.Size(96, 20)
        Me.cmbSetorEstoque.TabIndex = 229
        '
        'cboLayoutImpressao
        '
        Me.cboLayoutImpressao.Location = New System.Drawing.Point(599, 104)
        Me.cboLayoutImpressao.Name = "cboLayoutImpressao"
        Me.cboLayoutImpressao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboLayoutImpressao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboLayoutImpressao.Size = New System.Drawing.Size(370, 20)
        Me.cboLayoutImpressao.TabIndex = 228
        '
        'cmbTentativasImpressao
        '
        Me.cmbTentativasImpressao.EnterMoveNextControl = True
        Me.cmbTentativasImpressao.Location = New System.Drawing.Point(451, 104)
        Me.cmbTentativasImpressao.MaximumSize = New System.Drawing.Size(55, 0)
        Me.cmbTentativasImpressao.Name = "cmbTentativasImpressao"
        Me.cmbTentativasImpressao.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbTentativasImpressao.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbTentativasImpressao.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbTentativasImpressao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmbTentativasImpressao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbTentativasImpressao.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbTentativasImpressao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbTentativasImpressao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbTentativasImpressao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbTentativasImpressao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTentativasImpressao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbTentativasImpressao.Size = New System.Drawing.Size(55, 20)
        Me.cmbTentativasImpressao.TabIndex = 32
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(42, 87)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(145, 13)
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Text = "Tentativas de Impressão "
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(86, 30)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(139, 28)
        Me.LabelControl1.TabIndex = 25
        Me.LabelControl1.Text = "Impressoras |"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(229, 30)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(94, 28)
        Me.LabelControl2.TabIndex = 26
        Me.LabelControl2.Text = "Produção"
        '
        'btnSalvar
        '
        Me.btnSalvar.ImageOptions.Image = CType(resources.GetObject("btnSalvar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSalvar.Location = New System.Drawing.Point(832, 22)
        Me.btnSalvar.LookAndFeel.SkinName = "McSkin"
        Me.btnSalvar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSalvar.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnSalvar.MinimumSize = New System.Drawing.Size(150, 40)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnSalvar.Size = New System.Drawing.Size(150, 40)
        Me.btnSalvar.TabIndex = 21
        Me.btnSalvar.Text = "Salvar"
        '
        'chkDesativarImpressoraMaster
        '
        Me.chkDesativarImpressoraMaster.EnterMoveNextControl = True
        Me.chkDesativarImpressoraMaster.Location = New System.Drawing.Point(335, 205)
        Me.chkDesativarImpressoraMaster.Name = "chkDesativarImpressoraMaster"
        Me.chkDesativarImpressoraMaster.Properties.Caption = "Desativar"
        Me.chkDesativarImpressoraMaster.Size = New System.Drawing.Size(89, 19)
        Me.chkDesativarImpressoraMaster.TabIndex = 31
        '
        'chkAtivaContingencia
        '
        Me.chkAtivaContingencia.EnterMoveNextControl = True
        Me.chkAtivaContingencia.Location = New System.Drawing.Point(55, 347)
        Me.chkAtivaContingencia.Name = "chkAtivaContingencia"
        Me.chkAtivaContingencia.Properties.Caption = "Ativar Contingência"
        Me.chkAtivaContingencia.Size = New System.Drawing.Size(914, 19)
        Me.chkAtivaContingencia.TabIndex = 7
        '
        'cmbSetorImpressao
        '
        Me.cmbSetorImpressao.EnterMoveNextControl = True
        Me.cmbSetorImpressao.Location = New System.Drawing.Point(55, 197)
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
        Me.cmbSetorImpressao.TabIndex = 0
        '
        'chkAtivaCopia
        '
        Me.chkAtivaCopia.EnterMoveNextControl = True
        Me.chkAtivaCopia.Location = New System.Drawing.Point(55, 490)
        Me.chkAtivaCopia.Name = "chkAtivaCopia"
        Me.chkAtivaCopia.Properties.Caption = "Ativar Cópia"
        Me.chkAtivaCopia.Size = New System.Drawing.Size(914, 19)
        Me.chkAtivaCopia.TabIndex = 14
        '
        'cmbModeloCopia
        '
        Me.cmbModeloCopia.EnterMoveNextControl = True
        Me.cmbModeloCopia.Location = New System.Drawing.Point(220, 576)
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
        Me.cmbModeloCopia.TabIndex = 16
        '
        'cmbViasCopia
        '
        Me.cmbViasCopia.EnterMoveNextControl = True
        Me.cmbViasCopia.Location = New System.Drawing.Point(367, 576)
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
        Me.cmbViasCopia.TabIndex = 17
        '
        'cmbIpCopia
        '
        Me.cmbIpCopia.EnterMoveNextControl = True
        Me.cmbIpCopia.Location = New System.Drawing.Point(432, 576)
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
        Me.cmbIpCopia.TabIndex = 18
        '
        'cmbBipCopia
        '
        Me.cmbBipCopia.EnterMoveNextControl = True
        Me.cmbBipCopia.Location = New System.Drawing.Point(592, 576)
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
        Me.cmbBipCopia.TabIndex = 19
        '
        'cmbEspacamentoCopia
        '
        Me.cmbEspacamentoCopia.EnterMoveNextControl = True
        Me.cmbEspacamentoCopia.Location = New System.Drawing.Point(672, 576)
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
        Me.cmbEspacamentoCopia.TabIndex = 20
        '
        'btnTestCopia
        '
        Me.btnTestCopia.ImageOptions.Image = CType(resources.GetObject("btnTestCopia.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTestCopia.Location = New System.Drawing.Point(762, 560)
        Me.btnTestCopia.LookAndFeel.SkinName = "McSkin"
        Me.btnTestCopia.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnTestCopia.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnTestCopia.MinimumSize = New System.Drawing.Size(40, 40)
        Me.btnTestCopia.Name = "btnTestCopia"
        Me.btnTestCopia.Size = New System.Drawing.Size(40, 40)
        Me.btnTestCopia.TabIndex = 200
        '
        'cmbComunicacaoCopia
        '
        Me.cmbComunicacaoCopia.EnterMoveNextControl = True
        Me.cmbComunicacaoCopia.Location = New System.Drawing.Point(78, 576)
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
        Me.cmbComunicacaoCopia.Size = New System.Drawing.Size(138, 20)
        Me.cmbComunicacaoCopia.TabIndex = 15
        '
        'cmbModeloContingencia
        '
        Me.cmbModeloContingencia.EnterMoveNextControl = True
        Me.cmbModeloContingencia.Location = New System.Drawing.Point(220, 433)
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
        Me.cmbModeloContingencia.TabIndex = 9
        '
        'cmbViasContingencia
        '
        Me.cmbViasContingencia.EnterMoveNextControl = True
        Me.cmbViasContingencia.Location = New System.Drawing.Point(367, 433)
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
        Me.cmbViasContingencia.TabIndex = 10
        '
        'cmbIpContingencia
        '
        Me.cmbIpContingencia.EnterMoveNextControl = True
        Me.cmbIpContingencia.Location = New System.Drawing.Point(432, 433)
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
        Me.cmbIpContingencia.TabIndex = 11
        '
        'cmbBipContingencia
        '
        Me.cmbBipContingencia.EnterMoveNextControl = True
        Me.cmbBipContingencia.Location = New System.Drawing.Point(592, 433)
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
        Me.cmbBipContingencia.TabIndex = 12
        '
        'cmbEspacamentoContingencia
        '
        Me.cmbEspacamentoContingencia.EnterMoveNextControl = True
        Me.cmbEspacamentoContingencia.Location = New System.Drawing.Point(672, 433)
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
        Me.cmbEspacamentoContingencia.TabIndex = 13
        '
        'btnTestContingencia
        '
        Me.btnTestContingencia.ImageOptions.Image = CType(resources.GetObject("btnTestContingencia.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTestContingencia.Location = New System.Drawing.Point(762, 417)
        Me.btnTestContingencia.LookAndFeel.SkinName = "McSkin"
        Me.btnTestContingencia.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnTestContingencia.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnTestContingencia.MinimumSize = New System.Drawing.Size(40, 40)
        Me.btnTestContingencia.Name = "btnTestContingencia"
        Me.btnTestContingencia.Size = New System.Drawing.Size(40, 40)
        Me.btnTestContingencia.TabIndex = 201
        '
        'cmbComunicacaoContingencia
        '
        Me.cmbComunicacaoContingencia.EnterMoveNextControl = True
        Me.cmbComunicacaoContingencia.Location = New System.Drawing.Point(78, 433)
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
        Me.cmbComunicacaoContingencia.Size = New System.Drawing.Size(138, 20)
        Me.cmbComunicacaoContingencia.TabIndex = 8
        '
        'cmbModeloProducao
        '
        Me.cmbModeloProducao.EnterMoveNextControl = True
        Me.cmbModeloProducao.Location = New System.Drawing.Point(202, 291)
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
        Me.cmbModeloProducao.Size = New System.Drawing.Size(115, 20)
        Me.cmbModeloProducao.TabIndex = 2
        '
        'cmbViasProducao
        '
        Me.cmbViasProducao.EnterMoveNextControl = True
        Me.cmbViasProducao.Location = New System.Drawing.Point(326, 291)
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
        Me.cmbViasProducao.Size = New System.Drawing.Size(55, 20)
        Me.cmbViasProducao.TabIndex = 3
        '
        'cmbIpProducao
        '
        Me.cmbIpProducao.EnterMoveNextControl = True
        Me.cmbIpProducao.Location = New System.Drawing.Point(391, 291)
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
        Me.cmbIpProducao.TabIndex = 4
        '
        'cmbBipProducao
        '
        Me.cmbBipProducao.EnterMoveNextControl = True
        Me.cmbBipProducao.Location = New System.Drawing.Point(551, 291)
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
        Me.cmbBipProducao.TabIndex = 5
        '
        'cmbEspacamentoProducao
        '
        Me.cmbEspacamentoProducao.EnterMoveNextControl = True
        Me.cmbEspacamentoProducao.Location = New System.Drawing.Point(635, 291)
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
        Me.cmbEspacamentoProducao.TabIndex = 6
        '
        'btnTestProducao
        '
        Me.btnTestProducao.ImageOptions.Image = CType(resources.GetObject("btnTestProducao.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTestProducao.Location = New System.Drawing.Point(889, 275)
        Me.btnTestProducao.LookAndFeel.SkinName = "McSkin"
        Me.btnTestProducao.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnTestProducao.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnTestProducao.MinimumSize = New System.Drawing.Size(40, 40)
        Me.btnTestProducao.Name = "btnTestProducao"
        Me.btnTestProducao.Size = New System.Drawing.Size(40, 40)
        Me.btnTestProducao.TabIndex = 202
        '
        'cmbComunicacaoProducao
        '
        Me.cmbComunicacaoProducao.EnterMoveNextControl = True
        Me.cmbComunicacaoProducao.Location = New System.Drawing.Point(78, 291)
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
        Me.cmbComunicacaoProducao.Size = New System.Drawing.Size(120, 20)
        Me.cmbComunicacaoProducao.TabIndex = 1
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
        'grdControl
        '
        Me.grdControl.Location = New System.Drawing.Point(55, 197)
        Me.grdControl.MainView = Me.grdView
        Me.grdControl.MinimumSize = New System.Drawing.Size(0, 200)
        Me.grdControl.Name = "grdControl"
        Me.grdControl.Size = New System.Drawing.Size(914, 422)
        Me.grdControl.TabIndex = 22
        Me.grdControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'grdView
        '
        Me.grdView.GridControl = Me.grdControl
        Me.grdView.Name = "grdView"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.abaPrincipal, Me.LayoutControlItem27, Me.LayoutControlItem23, Me.EmptySpaceItem6, Me.SimpleSeparator2, Me.EmptySpaceItem7, Me.LayoutControlItem32, Me.LayoutControlItem19, Me.EmptySpaceItem10, Me.LayoutControlItem3, Me.EmptySpaceItem4, Me.LayoutControlItem29, Me.lciLayoutImpressao, Me.lciobsseparada})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(40, 40, 20, 40)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1024, 700)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 614)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 1)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 1)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(944, 1)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'abaPrincipal
        '
        Me.abaPrincipal.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.abaPrincipal.AppearanceTabPage.Header.Options.UseFont = True
        Me.abaPrincipal.Location = New System.Drawing.Point(0, 140)
        Me.abaPrincipal.Name = "abaPrincipal"
        Me.abaPrincipal.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.abaPrincipal.SelectedTabPage = Me.abaSetorImpressao
        Me.abaPrincipal.SelectedTabPageIndex = 0
        Me.abaPrincipal.Size = New System.Drawing.Size(944, 474)
        Me.abaPrincipal.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.abaSetorImpressao, Me.abaListagem})
        '
        'abaSetorImpressao
        '
        Me.abaSetorImpressao.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.abaProducao, Me.LayoutControlItem1, Me.EmptySpaceItem5, Me.EmptySpaceItem8, Me.LayoutControlItem34, Me.abaContingencia, Me.EmptySpaceItem3, Me.LayoutControlItem5, Me.abaCopia, Me.EmptySpaceItem13, Me.EmptySpaceItem14})
        Me.abaSetorImpressao.Location = New System.Drawing.Point(0, 0)
        Me.abaSetorImpressao.Name = "abaSetorImpressao"
        Me.abaSetorImpressao.Size = New System.Drawing.Size(918, 426)
        Me.abaSetorImpressao.Text = "Setor de Impressão"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.cmbSetorImpressao
        Me.LayoutControlItem2.CustomizationFormText = "Tipo de Comunicação"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(280, 40)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(280, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(280, 41)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Selecione"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'abaProducao
        '
        Me.abaProducao.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.abaProducao.AppearanceGroup.Options.UseFont = True
        Me.abaProducao.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.LayoutControlItem15, Me.lblIpProducao, Me.LayoutControlItem16, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItem17, Me.EmptySpaceItem12, Me.LayoutControlItem31, Me.LayoutControlItem33})
        Me.abaProducao.Location = New System.Drawing.Point(0, 41)
        Me.abaProducao.Name = "abaProducao"
        Me.abaProducao.Padding = New DevExpress.XtraLayout.Utils.Padding(20, 20, 15, 5)
        Me.abaProducao.Size = New System.Drawing.Size(918, 99)
        Me.abaProducao.Text = "Produção"
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.cmbModeloProducao
        Me.LayoutControlItem13.CustomizationFormText = "Modelo da Impressora"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(124, 0)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(119, 0)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(119, 40)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(119, 44)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "Modelo da Impressora"
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(406, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.cmbViasProducao
        Me.LayoutControlItem15.CustomizationFormText = "Bip"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(243, 0)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(70, 40)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(70, 40)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(70, 44)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 0, 0, 0)
        Me.LayoutControlItem15.Text = "Vias"
        Me.LayoutControlItem15.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(406, 13)
        '
        'lblIpProducao
        '
        Me.lblIpProducao.Control = Me.cmbIpProducao
        Me.lblIpProducao.CustomizationFormText = "Endereço IP / Porta COM"
        Me.lblIpProducao.Location = New System.Drawing.Point(313, 0)
        Me.lblIpProducao.MaxSize = New System.Drawing.Size(160, 0)
        Me.lblIpProducao.MinSize = New System.Drawing.Size(160, 40)
        Me.lblIpProducao.Name = "lblIpProducao"
        Me.lblIpProducao.Size = New System.Drawing.Size(160, 44)
        Me.lblIpProducao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblIpProducao.Text = "Endereço IP / Porta COM"
        Me.lblIpProducao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lblIpProducao.TextSize = New System.Drawing.Size(406, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.cmbBipProducao
        Me.LayoutControlItem16.CustomizationFormText = "Bip"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(473, 0)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(84, 0)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(80, 40)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(84, 44)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "Bip"
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(406, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.cmbEspacamentoProducao
        Me.LayoutControlItem4.CustomizationFormText = "Espaçamento"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(557, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(90, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(90, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(90, 44)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Espaçamento"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(406, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnTestProducao
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(811, 0)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(61, 44)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "LayoutControlItem18"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.cmbComunicacaoProducao
        Me.LayoutControlItem17.CustomizationFormText = "Tipo de Comunicação"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(124, 0)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(124, 44)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "Tipo de Comunicação"
        Me.LayoutControlItem17.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(406, 13)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 44)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(872, 10)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.cmbSetorEstoque
        Me.LayoutControlItem31.Location = New System.Drawing.Point(647, 0)
        Me.LayoutControlItem31.MaxSize = New System.Drawing.Size(100, 40)
        Me.LayoutControlItem31.MinSize = New System.Drawing.Size(100, 40)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(100, 44)
        Me.LayoutControlItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem31.Text = "Setor de Estoque"
        Me.LayoutControlItem31.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(406, 13)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.cboColunas
        Me.LayoutControlItem33.Location = New System.Drawing.Point(747, 0)
        Me.LayoutControlItem33.MaxSize = New System.Drawing.Size(64, 0)
        Me.LayoutControlItem33.MinSize = New System.Drawing.Size(64, 24)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(64, 44)
        Me.LayoutControlItem33.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem33.Text = "Colunas"
        Me.LayoutControlItem33.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(406, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkDesativarImpressoraMaster
        Me.LayoutControlItem1.Location = New System.Drawing.Point(280, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(72, 41)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(93, 41)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(373, 0)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(545, 41)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 140)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(918, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.chkAtivaContingencia
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(918, 23)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        '
        'abaContingencia
        '
        Me.abaContingencia.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.abaContingencia.AppearanceGroup.Options.UseFont = True
        Me.abaContingencia.CustomizationFormText = "Impressora de Expedição"
        Me.abaContingencia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8, Me.lblIpContingencia, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.EmptySpaceItem11})
        Me.abaContingencia.Location = New System.Drawing.Point(0, 183)
        Me.abaContingencia.Name = "abaContingencia"
        Me.abaContingencia.Padding = New DevExpress.XtraLayout.Utils.Padding(20, 20, 15, 5)
        Me.abaContingencia.Size = New System.Drawing.Size(918, 100)
        Me.abaContingencia.Text = "Contingência"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.cmbModeloContingencia
        Me.LayoutControlItem7.CustomizationFormText = "Modelo da Impressora"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(142, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(142, 0)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(142, 40)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(142, 45)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Modelo da Impressora"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(406, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.cmbViasContingencia
        Me.LayoutControlItem8.CustomizationFormText = "Bip"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(284, 0)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(70, 40)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(70, 40)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(70, 45)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 0, 0, 0)
        Me.LayoutControlItem8.Text = "Vias"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(406, 13)
        '
        'lblIpContingencia
        '
        Me.lblIpContingencia.Control = Me.cmbIpContingencia
        Me.lblIpContingencia.CustomizationFormText = "Endereço IP / Porta COM"
        Me.lblIpContingencia.Location = New System.Drawing.Point(354, 0)
        Me.lblIpContingencia.MaxSize = New System.Drawing.Size(160, 0)
        Me.lblIpContingencia.MinSize = New System.Drawing.Size(160, 40)
        Me.lblIpContingencia.Name = "lblIpContingencia"
        Me.lblIpContingencia.Size = New System.Drawing.Size(160, 45)
        Me.lblIpContingencia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblIpContingencia.Text = "Endereço IP / Porta COM"
        Me.lblIpContingencia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lblIpContingencia.TextSize = New System.Drawing.Size(406, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.cmbBipContingencia
        Me.LayoutControlItem9.CustomizationFormText = "Bip"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(514, 0)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(84, 0)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(80, 40)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(80, 55)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Bip"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(406, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.cmbEspacamentoContingencia
        Me.LayoutControlItem10.CustomizationFormText = "Espaçamento"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(594, 0)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(90, 0)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(90, 40)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(90, 55)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "Espaçamento"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(406, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.btnTestContingencia
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(684, 0)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(188, 55)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "LayoutControlItem18"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.cmbComunicacaoContingencia
        Me.LayoutControlItem12.CustomizationFormText = "Tipo de Comunicação"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(184, 45)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(142, 45)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(142, 45)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "Tipo de Comunicação"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(406, 13)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 45)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(514, 10)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 283)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(918, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.chkAtivaCopia
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 293)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(918, 23)
        Me.LayoutControlItem5.Text = "LayoutControlItem1"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'abaCopia
        '
        Me.abaCopia.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.abaCopia.AppearanceGroup.Options.UseFont = True
        Me.abaCopia.CustomizationFormText = "Impressora de Expedição"
        Me.abaCopia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem22, Me.LayoutControlItem24, Me.lblIpCopia, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.LayoutControlItem30, Me.LayoutControlItem28, Me.EmptySpaceItem9})
        Me.abaCopia.Location = New System.Drawing.Point(0, 326)
        Me.abaCopia.Name = "abaCopia"
        Me.abaCopia.Padding = New DevExpress.XtraLayout.Utils.Padding(20, 20, 15, 5)
        Me.abaCopia.Size = New System.Drawing.Size(918, 100)
        Me.abaCopia.Text = "Cópia"
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.cmbModeloCopia
        Me.LayoutControlItem22.CustomizationFormText = "Modelo da Impressora"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(142, 0)
        Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(142, 0)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(142, 40)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(142, 45)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.Text = "Modelo da Impressora"
        Me.LayoutControlItem22.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(406, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.cmbViasCopia
        Me.LayoutControlItem24.CustomizationFormText = "Bip"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(284, 0)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(70, 40)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(70, 40)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(70, 45)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 0, 0, 0)
        Me.LayoutControlItem24.Text = "Vias"
        Me.LayoutControlItem24.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(406, 13)
        '
        'lblIpCopia
        '
        Me.lblIpCopia.Control = Me.cmbIpCopia
        Me.lblIpCopia.CustomizationFormText = "Endereço IP / Porta COM"
        Me.lblIpCopia.Location = New System.Drawing.Point(354, 0)
        Me.lblIpCopia.MaxSize = New System.Drawing.Size(160, 0)
        Me.lblIpCopia.MinSize = New System.Drawing.Size(160, 40)
        Me.lblIpCopia.Name = "lblIpCopia"
        Me.lblIpCopia.Size = New System.Drawing.Size(160, 45)
        Me.lblIpCopia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblIpCopia.Text = "Endereço IP / Porta COM"
        Me.lblIpCopia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lblIpCopia.TextSize = New System.Drawing.Size(406, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.cmbBipCopia
        Me.LayoutControlItem25.CustomizationFormText = "Bip"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(514, 0)
        Me.LayoutControlItem25.MaxSize = New System.Drawing.Size(84, 0)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(80, 40)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(80, 45)
        Me.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem25.Text = "Bip"
        Me.LayoutControlItem25.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(406, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.cmbEspacamentoCopia
        Me.LayoutControlItem26.CustomizationFormText = "Espaçamento"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(594, 0)
        Me.LayoutControlItem26.MaxSize = New System.Drawing.Size(90, 0)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(90, 40)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(90, 45)
        Me.LayoutControlItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem26.Text = "Espaçamento"
        Me.LayoutControlItem26.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(406, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.btnTestCopia
        Me.LayoutControlItem30.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(684, 0)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(188, 45)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.Text = "LayoutControlItem18"
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.cmbComunicacaoCopia
        Me.LayoutControlItem28.CustomizationFormText = "Tipo de Comunicação"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem28.MaxSize = New System.Drawing.Size(184, 45)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(142, 45)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(142, 45)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.Text = "Tipo de Comunicação"
        Me.LayoutControlItem28.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(406, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 45)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(872, 10)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 316)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(918, 10)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem13.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(0, 173)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(918, 10)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem14.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'abaListagem
        '
        Me.abaListagem.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem20})
        Me.abaListagem.Location = New System.Drawing.Point(0, 0)
        Me.abaListagem.Name = "abaListagem"
        Me.abaListagem.Size = New System.Drawing.Size(918, 426)
        Me.abaListagem.Text = "Listagem"
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.grdControl
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(918, 426)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.LabelControl1
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(44, 0)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(143, 53)
        Me.LayoutControlItem27.Text = "LayoutControlItem7"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.LabelControl2
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(187, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(98, 53)
        Me.LayoutControlItem23.Text = "LayoutControlItem6"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(285, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(505, 53)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.AllowHotTrack = False
        Me.SimpleSeparator2.Location = New System.Drawing.Point(0, 53)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(944, 2)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 55)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(944, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.btnSalvar
        Me.LayoutControlItem32.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LayoutControlItem32.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(790, 0)
        Me.LayoutControlItem32.MaxSize = New System.Drawing.Size(154, 0)
        Me.LayoutControlItem32.MinSize = New System.Drawing.Size(154, 44)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(154, 53)
        Me.LayoutControlItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem32.Text = "LayoutControlItem18"
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.LabelControl3
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 65)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(944, 17)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 130)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(944, 10)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmbTentativasImpressao
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(468, 24)
        Me.LayoutControlItem3.Text = "Informe o número de tentativas para imprimir um pedido em cada setor de impressão"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(406, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 615)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(944, 25)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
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
        'lciLayoutImpressao
        '
        Me.lciLayoutImpressao.Control = Me.cboLayoutImpressao
        Me.lciLayoutImpressao.FillControlToClientArea = False
        Me.lciLayoutImpressao.Location = New System.Drawing.Point(468, 82)
        Me.lciLayoutImpressao.MaxSize = New System.Drawing.Size(463, 0)
        Me.lciLayoutImpressao.MinSize = New System.Drawing.Size(463, 24)
        Me.lciLayoutImpressao.Name = "lciLayoutImpressao"
        Me.lciLayoutImpressao.Size = New System.Drawing.Size(476, 24)
        Me.lciLayoutImpressao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLayoutImpressao.Text = "Layout Impressão"
        Me.lciLayoutImpressao.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciLayoutImpressao.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciLayoutImpressao.TextSize = New System.Drawing.Size(86, 13)
        Me.lciLayoutImpressao.TextToControlDistance = 3
        '
        'CheckEdit2
        '
        Me.CheckEdit2.Location = New System.Drawing.Point(42, 416)
        Me.CheckEdit2.Name = "CheckEdit2"
        Me.CheckEdit2.Properties.Caption = "CheckEdit2"
        Me.CheckEdit2.Size = New System.Drawing.Size(940, 19)
        Me.CheckEdit2.TabIndex = 31
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.CheckEdit2
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 374)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(944, 23)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 397)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(944, 17)
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(464, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(920, 45)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Location = New System.Drawing.Point(290, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(630, 50)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 585)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(288, 17)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(927, 17)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'chkObsSepada
        '
        Me.chkObsSepada.Location = New System.Drawing.Point(42, 128)
        Me.chkObsSepada.Name = "chkObsSepada"
        Me.chkObsSepada.Properties.Caption = "Imprimir Observação por linha Delimitador , (virgula)"
        Me.chkObsSepada.Size = New System.Drawing.Size(940, 19)
        Me.chkObsSepada.TabIndex = 231
        '
        'lciobsseparada
        '
        Me.lciobsseparada.Control = Me.chkObsSepada
        Me.lciobsseparada.Location = New System.Drawing.Point(0, 106)
        Me.lciobsseparada.MaxSize = New System.Drawing.Size(0, 24)
        Me.lciobsseparada.MinSize = New System.Drawing.Size(79, 24)
        Me.lciobsseparada.Name = "lciobsseparada"
        Me.lciobsseparada.Size = New System.Drawing.Size(944, 24)
        Me.lciobsseparada.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciobsseparada.TextSize = New System.Drawing.Size(0, 0)
        Me.lciobsseparada.TextVisible = False
        '
        'frm_impressora_producao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_impressora_producao"
        Me.ShowInTaskbar = False
        Me.Text = "frm_impressora_producao"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cboColunas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSetorEstoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboLayoutImpressao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTentativasImpressao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDesativarImpressoraMaster.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAtivaContingencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSetorImpressao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAtivaCopia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbModeloCopia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbViasCopia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIpCopia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBipCopia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEspacamentoCopia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbComunicacaoCopia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbModeloContingencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbViasContingencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIpContingencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBipContingencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEspacamentoContingencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbComunicacaoContingencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbModeloProducao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbViasProducao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIpProducao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBipProducao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEspacamentoProducao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbComunicacaoProducao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaSetorImpressao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaProducao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblIpProducao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaContingencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblIpContingencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaCopia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblIpCopia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaListagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLayoutImpressao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkObsSepada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciobsseparada, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
