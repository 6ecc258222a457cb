Partial Class frm_microterminais
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_microterminais))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cboProtocolo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtPortaMicroterminal = New DevExpress.XtraEditors.TextEdit()
        Me.txtMtIp = New DevExpress.XtraEditors.TextEdit()
        Me.txtEnderecoIpTerminal = New DevExpress.XtraEditors.TextEdit()
        Me.cmbModeloTerminal = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.chkImprimirResumoGeralVenda = New DevExpress.XtraEditors.CheckEdit()
        Me.chkImprimirResumoItensLancados = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPedirSenha = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSolicitarAtendente = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTerminalValidacaoComanda = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSolicitarEntregarNaMesa = New DevExpress.XtraEditors.CheckEdit()
        Me.chkGerarnumeroAutomatico = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSolicitarObservacao = New DevExpress.XtraEditors.CheckEdit()
        Me.grdControlTerminais = New DevExpress.XtraGrid.GridControl()
        Me.grdViewTerminais = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.chkBalanca = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbNumeroTerminal = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbModulo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbModeloBalanca = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPortaSerial = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtLinha1 = New DevExpress.XtraEditors.TextEdit()
        Me.cmbTempoExibi = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtLinha2 = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem20 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem46 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem43 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem44 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem40 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem42 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem50 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem52 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem45 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem41 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem47 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem48 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem49 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem53 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem51 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem54 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem55 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem56 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem57 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem58 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem21 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciModulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciIpMt = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPortaMt = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTempoExibi = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTexto1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTexto2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciProtocolo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cboProtocolo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPortaMicroterminal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMtIp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEnderecoIpTerminal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModeloTerminal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImprimirResumoGeralVenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImprimirResumoItensLancados.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPedirSenha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSolicitarAtendente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTerminalValidacaoComanda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSolicitarEntregarNaMesa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGerarnumeroAutomatico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSolicitarObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlTerminais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewTerminais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBalanca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNumeroTerminal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModulo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModeloBalanca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPortaSerial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLinha1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTempoExibi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLinha2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciModulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciIpMt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPortaMt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTempoExibi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTexto1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTexto2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciProtocolo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.cboProtocolo)
        Me.LayoutControl1.Controls.Add(Me.txtPortaMicroterminal)
        Me.LayoutControl1.Controls.Add(Me.txtMtIp)
        Me.LayoutControl1.Controls.Add(Me.txtEnderecoIpTerminal)
        Me.LayoutControl1.Controls.Add(Me.cmbModeloTerminal)
        Me.LayoutControl1.Controls.Add(Me.LabelControl22)
        Me.LayoutControl1.Controls.Add(Me.LabelControl21)
        Me.LayoutControl1.Controls.Add(Me.LabelControl20)
        Me.LayoutControl1.Controls.Add(Me.LabelControl19)
        Me.LayoutControl1.Controls.Add(Me.LabelControl18)
        Me.LayoutControl1.Controls.Add(Me.LabelControl17)
        Me.LayoutControl1.Controls.Add(Me.LabelControl16)
        Me.LayoutControl1.Controls.Add(Me.LabelControl15)
        Me.LayoutControl1.Controls.Add(Me.LabelControl14)
        Me.LayoutControl1.Controls.Add(Me.LabelControl13)
        Me.LayoutControl1.Controls.Add(Me.LabelControl12)
        Me.LayoutControl1.Controls.Add(Me.LabelControl11)
        Me.LayoutControl1.Controls.Add(Me.LabelControl10)
        Me.LayoutControl1.Controls.Add(Me.LabelControl9)
        Me.LayoutControl1.Controls.Add(Me.LabelControl8)
        Me.LayoutControl1.Controls.Add(Me.LabelControl7)
        Me.LayoutControl1.Controls.Add(Me.LabelControl6)
        Me.LayoutControl1.Controls.Add(Me.LabelControl5)
        Me.LayoutControl1.Controls.Add(Me.LabelControl4)
        Me.LayoutControl1.Controls.Add(Me.chkImprimirResumoGeralVenda)
        Me.LayoutControl1.Controls.Add(Me.chkImprimirResumoItensLancados)
        Me.LayoutControl1.Controls.Add(Me.chkPedirSenha)
        Me.LayoutControl1.Controls.Add(Me.chkSolicitarAtendente)
        Me.LayoutControl1.Controls.Add(Me.chkTerminalValidacaoComanda)
        Me.LayoutControl1.Controls.Add(Me.chkSolicitarEntregarNaMesa)
        Me.LayoutControl1.Controls.Add(Me.chkGerarnumeroAutomatico)
        Me.LayoutControl1.Controls.Add(Me.chkSolicitarObservacao)
        Me.LayoutControl1.Controls.Add(Me.grdControlTerminais)
        Me.LayoutControl1.Controls.Add(Me.LabelControl3)
        Me.LayoutControl1.Controls.Add(Me.chkBalanca)
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.LabelControl2)
        Me.LayoutControl1.Controls.Add(Me.btnSalvar)
        Me.LayoutControl1.Controls.Add(Me.cmbNumeroTerminal)
        Me.LayoutControl1.Controls.Add(Me.cmbModulo)
        Me.LayoutControl1.Controls.Add(Me.cmbModeloBalanca)
        Me.LayoutControl1.Controls.Add(Me.cmbPortaSerial)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Controls.Add(Me.txtLinha1)
        Me.LayoutControl1.Controls.Add(Me.cmbTempoExibi)
        Me.LayoutControl1.Controls.Add(Me.txtLinha2)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1071, 408, 650, 400))
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Padding = New System.Windows.Forms.Padding(40, 40, 20, 40)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1024, 700)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cboProtocolo
        '
        Me.cboProtocolo.Location = New System.Drawing.Point(813, 320)
        Me.cboProtocolo.Name = "cboProtocolo"
        Me.cboProtocolo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboProtocolo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboProtocolo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboProtocolo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboProtocolo.Size = New System.Drawing.Size(128, 20)
        Me.cboProtocolo.TabIndex = 238
        '
        'txtPortaMicroterminal
        '
        Me.txtPortaMicroterminal.EditValue = "1001"
        Me.txtPortaMicroterminal.Location = New System.Drawing.Point(659, 320)
        Me.txtPortaMicroterminal.Name = "txtPortaMicroterminal"
        Me.txtPortaMicroterminal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPortaMicroterminal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPortaMicroterminal.Size = New System.Drawing.Size(150, 20)
        Me.txtPortaMicroterminal.TabIndex = 234
        '
        'txtMtIp
        '
        Me.txtMtIp.Location = New System.Drawing.Point(66, 320)
        Me.txtMtIp.Name = "txtMtIp"
        Me.txtMtIp.Size = New System.Drawing.Size(589, 20)
        Me.txtMtIp.TabIndex = 233
        '
        'txtEnderecoIpTerminal
        '
        Me.txtEnderecoIpTerminal.EnterMoveNextControl = True
        Me.txtEnderecoIpTerminal.Location = New System.Drawing.Point(399, 360)
        Me.txtEnderecoIpTerminal.Name = "txtEnderecoIpTerminal"
        Me.txtEnderecoIpTerminal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEnderecoIpTerminal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEnderecoIpTerminal.Size = New System.Drawing.Size(140, 20)
        Me.txtEnderecoIpTerminal.TabIndex = 3
        '
        'cmbModeloTerminal
        '
        Me.cmbModeloTerminal.EnterMoveNextControl = True
        Me.cmbModeloTerminal.Location = New System.Drawing.Point(146, 360)
        Me.cmbModeloTerminal.Name = "cmbModeloTerminal"
        Me.cmbModeloTerminal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbModeloTerminal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbModeloTerminal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbModeloTerminal.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbModeloTerminal.Size = New System.Drawing.Size(140, 20)
        Me.cmbModeloTerminal.TabIndex = 2
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(704, 185)
        Me.LabelControl22.MaximumSize = New System.Drawing.Size(220, 0)
        Me.LabelControl22.MinimumSize = New System.Drawing.Size(200, 0)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(220, 13)
        Me.LabelControl22.TabIndex = 232
        Me.LabelControl22.Text = "Valor da Tecla <Fn> Decimal 008"
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(704, 168)
        Me.LabelControl21.MaximumSize = New System.Drawing.Size(220, 0)
        Me.LabelControl21.MinimumSize = New System.Drawing.Size(200, 0)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(220, 13)
        Me.LabelControl21.TabIndex = 231
        Me.LabelControl21.Text = "Valor da Tecla <ESC> Decimal 027"
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(704, 151)
        Me.LabelControl20.MaximumSize = New System.Drawing.Size(220, 0)
        Me.LabelControl20.MinimumSize = New System.Drawing.Size(200, 0)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(220, 13)
        Me.LabelControl20.TabIndex = 230
        Me.LabelControl20.Text = "Valor da Tecla <DEL> Decimal 027"
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(704, 134)
        Me.LabelControl19.MaximumSize = New System.Drawing.Size(220, 0)
        Me.LabelControl19.MinimumSize = New System.Drawing.Size(200, 0)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(220, 13)
        Me.LabelControl19.TabIndex = 229
        Me.LabelControl19.Text = "Valor da Tecla <fx>: Decimal 127"
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(470, 202)
        Me.LabelControl18.MaximumSize = New System.Drawing.Size(230, 0)
        Me.LabelControl18.MinimumSize = New System.Drawing.Size(230, 0)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(230, 13)
        Me.LabelControl18.TabIndex = 228
        Me.LabelControl18.Text = "Timeout do Leitor: 20 segundos"
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(470, 185)
        Me.LabelControl17.MaximumSize = New System.Drawing.Size(230, 0)
        Me.LabelControl17.MinimumSize = New System.Drawing.Size(230, 0)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(230, 13)
        Me.LabelControl17.TabIndex = 227
        Me.LabelControl17.Text = "Emular Display 2x40: sim"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(470, 168)
        Me.LabelControl16.MaximumSize = New System.Drawing.Size(230, 0)
        Me.LabelControl16.MinimumSize = New System.Drawing.Size(230, 0)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(230, 13)
        Me.LabelControl16.TabIndex = 226
        Me.LabelControl16.Text = "Tipo de Protocolo: VT100-ESC"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(470, 151)
        Me.LabelControl15.MaximumSize = New System.Drawing.Size(230, 0)
        Me.LabelControl15.MinimumSize = New System.Drawing.Size(230, 0)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(230, 13)
        Me.LabelControl15.TabIndex = 225
        Me.LabelControl15.Text = "LAN-Timeout RX/TX: 2000 milisegundos"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(470, 134)
        Me.LabelControl14.MaximumSize = New System.Drawing.Size(230, 0)
        Me.LabelControl14.MinimumSize = New System.Drawing.Size(230, 0)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(230, 13)
        Me.LabelControl14.TabIndex = 224
        Me.LabelControl14.Text = "Porta Remota: 1001"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(256, 202)
        Me.LabelControl13.MaximumSize = New System.Drawing.Size(210, 0)
        Me.LabelControl13.MinimumSize = New System.Drawing.Size(210, 0)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(210, 13)
        Me.LabelControl13.TabIndex = 223
        Me.LabelControl13.Text = "Porta Local: 1001"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(256, 185)
        Me.LabelControl12.MaximumSize = New System.Drawing.Size(210, 0)
        Me.LabelControl12.MinimumSize = New System.Drawing.Size(210, 0)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(210, 13)
        Me.LabelControl12.TabIndex = 222
        Me.LabelControl12.Text = "Habilita Modo DHCP: Não"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(256, 168)
        Me.LabelControl11.MaximumSize = New System.Drawing.Size(210, 0)
        Me.LabelControl11.MinimumSize = New System.Drawing.Size(210, 0)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(210, 13)
        Me.LabelControl11.TabIndex = 221
        Me.LabelControl11.Text = "Modo Lan: Cliente"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(42, 107)
        Me.LabelControl10.MaximumSize = New System.Drawing.Size(225, 0)
        Me.LabelControl10.MinimumSize = New System.Drawing.Size(225, 0)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(225, 13)
        Me.LabelControl10.TabIndex = 220
        Me.LabelControl10.Text = "Configurações Padrões "
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(256, 134)
        Me.LabelControl9.MaximumSize = New System.Drawing.Size(210, 0)
        Me.LabelControl9.MinimumSize = New System.Drawing.Size(210, 0)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(210, 13)
        Me.LabelControl9.TabIndex = 219
        Me.LabelControl9.Text = "Timeout TX Serial: 5 milisegundos"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(42, 168)
        Me.LabelControl8.MaximumSize = New System.Drawing.Size(210, 0)
        Me.LabelControl8.MinimumSize = New System.Drawing.Size(210, 0)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(210, 13)
        Me.LabelControl8.TabIndex = 218
        Me.LabelControl8.Text = "Num. Bit Serial: 8 bits"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(42, 151)
        Me.LabelControl7.MaximumSize = New System.Drawing.Size(210, 0)
        Me.LabelControl7.MinimumSize = New System.Drawing.Size(210, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(210, 13)
        Me.LabelControl7.TabIndex = 217
        Me.LabelControl7.Text = "Paridade Serial: SEM"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(42, 202)
        Me.LabelControl6.MaximumSize = New System.Drawing.Size(210, 0)
        Me.LabelControl6.MinimumSize = New System.Drawing.Size(210, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(210, 13)
        Me.LabelControl6.TabIndex = 216
        Me.LabelControl6.Text = "Controle de Fluxo Serial: SEM"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(256, 151)
        Me.LabelControl5.MaximumSize = New System.Drawing.Size(210, 0)
        Me.LabelControl5.MinimumSize = New System.Drawing.Size(210, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(210, 13)
        Me.LabelControl5.TabIndex = 215
        Me.LabelControl5.Text = "Origem dos Dados: Não"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(42, 185)
        Me.LabelControl4.MaximumSize = New System.Drawing.Size(210, 0)
        Me.LabelControl4.MinimumSize = New System.Drawing.Size(210, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(210, 13)
        Me.LabelControl4.TabIndex = 214
        Me.LabelControl4.Text = "Bit Parada Serial: 1"
        '
        'chkImprimirResumoGeralVenda
        '
        Me.chkImprimirResumoGeralVenda.EnterMoveNextControl = True
        Me.chkImprimirResumoGeralVenda.Location = New System.Drawing.Point(490, 468)
        Me.chkImprimirResumoGeralVenda.MaximumSize = New System.Drawing.Size(220, 0)
        Me.chkImprimirResumoGeralVenda.MinimumSize = New System.Drawing.Size(220, 0)
        Me.chkImprimirResumoGeralVenda.Name = "chkImprimirResumoGeralVenda"
        Me.chkImprimirResumoGeralVenda.Properties.Caption = "Imprimir Resumo Geral de Venda"
        Me.chkImprimirResumoGeralVenda.Size = New System.Drawing.Size(220, 19)
        Me.chkImprimirResumoGeralVenda.TabIndex = 13
        '
        'chkImprimirResumoItensLancados
        '
        Me.chkImprimirResumoItensLancados.EnterMoveNextControl = True
        Me.chkImprimirResumoItensLancados.Location = New System.Drawing.Point(490, 491)
        Me.chkImprimirResumoItensLancados.MaximumSize = New System.Drawing.Size(220, 0)
        Me.chkImprimirResumoItensLancados.MinimumSize = New System.Drawing.Size(220, 0)
        Me.chkImprimirResumoItensLancados.Name = "chkImprimirResumoItensLancados"
        Me.chkImprimirResumoItensLancados.Properties.Caption = "Imprimir Resumo Itens Lançados"
        Me.chkImprimirResumoItensLancados.Size = New System.Drawing.Size(220, 19)
        Me.chkImprimirResumoItensLancados.TabIndex = 14
        '
        'chkPedirSenha
        '
        Me.chkPedirSenha.EnterMoveNextControl = True
        Me.chkPedirSenha.Location = New System.Drawing.Point(266, 514)
        Me.chkPedirSenha.MaximumSize = New System.Drawing.Size(220, 0)
        Me.chkPedirSenha.MinimumSize = New System.Drawing.Size(220, 0)
        Me.chkPedirSenha.Name = "chkPedirSenha"
        Me.chkPedirSenha.Properties.Caption = "Pedir Senha"
        Me.chkPedirSenha.Size = New System.Drawing.Size(220, 19)
        Me.chkPedirSenha.TabIndex = 12
        '
        'chkSolicitarAtendente
        '
        Me.chkSolicitarAtendente.EnterMoveNextControl = True
        Me.chkSolicitarAtendente.Location = New System.Drawing.Point(42, 491)
        Me.chkSolicitarAtendente.MaximumSize = New System.Drawing.Size(220, 0)
        Me.chkSolicitarAtendente.MinimumSize = New System.Drawing.Size(220, 0)
        Me.chkSolicitarAtendente.Name = "chkSolicitarAtendente"
        Me.chkSolicitarAtendente.Properties.Caption = "Solicitar Atendente"
        Me.chkSolicitarAtendente.Size = New System.Drawing.Size(220, 19)
        Me.chkSolicitarAtendente.TabIndex = 8
        '
        'chkTerminalValidacaoComanda
        '
        Me.chkTerminalValidacaoComanda.EnterMoveNextControl = True
        Me.chkTerminalValidacaoComanda.Location = New System.Drawing.Point(266, 491)
        Me.chkTerminalValidacaoComanda.MaximumSize = New System.Drawing.Size(220, 0)
        Me.chkTerminalValidacaoComanda.MinimumSize = New System.Drawing.Size(220, 0)
        Me.chkTerminalValidacaoComanda.Name = "chkTerminalValidacaoComanda"
        Me.chkTerminalValidacaoComanda.Properties.Caption = "Terminal Validação Comanda"
        Me.chkTerminalValidacaoComanda.Size = New System.Drawing.Size(220, 19)
        Me.chkTerminalValidacaoComanda.TabIndex = 11
        '
        'chkSolicitarEntregarNaMesa
        '
        Me.chkSolicitarEntregarNaMesa.EnterMoveNextControl = True
        Me.chkSolicitarEntregarNaMesa.Location = New System.Drawing.Point(42, 514)
        Me.chkSolicitarEntregarNaMesa.MaximumSize = New System.Drawing.Size(220, 0)
        Me.chkSolicitarEntregarNaMesa.MinimumSize = New System.Drawing.Size(220, 0)
        Me.chkSolicitarEntregarNaMesa.Name = "chkSolicitarEntregarNaMesa"
        Me.chkSolicitarEntregarNaMesa.Properties.Caption = "Solicitar Entregar na Mesa"
        Me.chkSolicitarEntregarNaMesa.Size = New System.Drawing.Size(220, 19)
        Me.chkSolicitarEntregarNaMesa.TabIndex = 9
        '
        'chkGerarnumeroAutomatico
        '
        Me.chkGerarnumeroAutomatico.EnterMoveNextControl = True
        Me.chkGerarnumeroAutomatico.Location = New System.Drawing.Point(266, 468)
        Me.chkGerarnumeroAutomatico.MaximumSize = New System.Drawing.Size(220, 0)
        Me.chkGerarnumeroAutomatico.MinimumSize = New System.Drawing.Size(220, 0)
        Me.chkGerarnumeroAutomatico.Name = "chkGerarnumeroAutomatico"
        Me.chkGerarnumeroAutomatico.Properties.Caption = "Gerar Número Automático"
        Me.chkGerarnumeroAutomatico.Size = New System.Drawing.Size(220, 19)
        Me.chkGerarnumeroAutomatico.TabIndex = 10
        '
        'chkSolicitarObservacao
        '
        Me.chkSolicitarObservacao.EnterMoveNextControl = True
        Me.chkSolicitarObservacao.Location = New System.Drawing.Point(42, 468)
        Me.chkSolicitarObservacao.MaximumSize = New System.Drawing.Size(220, 0)
        Me.chkSolicitarObservacao.MinimumSize = New System.Drawing.Size(220, 0)
        Me.chkSolicitarObservacao.Name = "chkSolicitarObservacao"
        Me.chkSolicitarObservacao.Properties.Caption = "Solicitar Observação"
        Me.chkSolicitarObservacao.Size = New System.Drawing.Size(220, 19)
        Me.chkSolicitarObservacao.TabIndex = 7
        '
        'grdControlTerminais
        '
        Me.grdControlTerminais.Location = New System.Drawing.Point(42, 547)
        Me.grdControlTerminais.MainView = Me.grdViewTerminais
        Me.grdControlTerminais.MinimumSize = New System.Drawing.Size(0, 200)
        Me.grdControlTerminais.Name = "grdControlTerminais"
        Me.grdControlTerminais.Size = New System.Drawing.Size(923, 200)
        Me.grdControlTerminais.TabIndex = 15
        Me.grdControlTerminais.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewTerminais})
        '
        'grdViewTerminais
        '
        Me.grdViewTerminais.GridControl = Me.grdControlTerminais
        Me.grdViewTerminais.Name = "grdViewTerminais"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(42, 134)
        Me.LabelControl3.MaximumSize = New System.Drawing.Size(210, 0)
        Me.LabelControl3.MinimumSize = New System.Drawing.Size(210, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(210, 13)
        Me.LabelControl3.TabIndex = 28
        Me.LabelControl3.Text = "Velocidade Serial: 2400"
        '
        'chkBalanca
        '
        Me.chkBalanca.EnterMoveNextControl = True
        Me.chkBalanca.Location = New System.Drawing.Point(543, 359)
        Me.chkBalanca.MaximumSize = New System.Drawing.Size(70, 0)
        Me.chkBalanca.MinimumSize = New System.Drawing.Size(70, 0)
        Me.chkBalanca.Name = "chkBalanca"
        Me.chkBalanca.Properties.Caption = "Balança"
        Me.chkBalanca.Size = New System.Drawing.Size(70, 19)
        Me.chkBalanca.TabIndex = 4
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
        Me.LabelControl2.Size = New System.Drawing.Size(105, 28)
        Me.LabelControl2.TabIndex = 26
        Me.LabelControl2.Text = "Configurar"
        '
        'btnSalvar
        '
        Me.btnSalvar.ImageOptions.Image = CType(resources.GetObject("btnSalvar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSalvar.Location = New System.Drawing.Point(815, 22)
        Me.btnSalvar.LookAndFeel.SkinName = "McSkin"
        Me.btnSalvar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSalvar.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnSalvar.MinimumSize = New System.Drawing.Size(150, 40)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnSalvar.Size = New System.Drawing.Size(150, 40)
        Me.btnSalvar.TabIndex = 16
        Me.btnSalvar.Text = "Salvar"
        '
        'cmbNumeroTerminal
        '
        Me.cmbNumeroTerminal.EnterMoveNextControl = True
        Me.cmbNumeroTerminal.Location = New System.Drawing.Point(66, 360)
        Me.cmbNumeroTerminal.MaximumSize = New System.Drawing.Size(70, 0)
        Me.cmbNumeroTerminal.MinimumSize = New System.Drawing.Size(70, 0)
        Me.cmbNumeroTerminal.Name = "cmbNumeroTerminal"
        Me.cmbNumeroTerminal.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbNumeroTerminal.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbNumeroTerminal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbNumeroTerminal.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbNumeroTerminal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbNumeroTerminal.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbNumeroTerminal.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbNumeroTerminal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbNumeroTerminal.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbNumeroTerminal.Size = New System.Drawing.Size(70, 20)
        Me.cmbNumeroTerminal.TabIndex = 0
        '
        'cmbModulo
        '
        Me.cmbModulo.EnterMoveNextControl = True
        Me.cmbModulo.Location = New System.Drawing.Point(290, 360)
        Me.cmbModulo.MaximumSize = New System.Drawing.Size(100, 0)
        Me.cmbModulo.MinimumSize = New System.Drawing.Size(100, 0)
        Me.cmbModulo.Name = "cmbModulo"
        Me.cmbModulo.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbModulo.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbModulo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbModulo.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbModulo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbModulo.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbModulo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbModulo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbModulo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbModulo.Size = New System.Drawing.Size(100, 20)
        Me.cmbModulo.TabIndex = 1
        '
        'cmbModeloBalanca
        '
        Me.cmbModeloBalanca.EnterMoveNextControl = True
        Me.cmbModeloBalanca.Location = New System.Drawing.Point(617, 360)
        Me.cmbModeloBalanca.MaximumSize = New System.Drawing.Size(145, 0)
        Me.cmbModeloBalanca.Name = "cmbModeloBalanca"
        Me.cmbModeloBalanca.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbModeloBalanca.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbModeloBalanca.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbModeloBalanca.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbModeloBalanca.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbModeloBalanca.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbModeloBalanca.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbModeloBalanca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbModeloBalanca.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbModeloBalanca.Size = New System.Drawing.Size(139, 20)
        Me.cmbModeloBalanca.TabIndex = 5
        '
        'cmbPortaSerial
        '
        Me.cmbPortaSerial.EnterMoveNextControl = True
        Me.cmbPortaSerial.Location = New System.Drawing.Point(760, 360)
        Me.cmbPortaSerial.MaximumSize = New System.Drawing.Size(70, 0)
        Me.cmbPortaSerial.MinimumSize = New System.Drawing.Size(70, 0)
        Me.cmbPortaSerial.Name = "cmbPortaSerial"
        Me.cmbPortaSerial.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbPortaSerial.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbPortaSerial.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbPortaSerial.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbPortaSerial.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbPortaSerial.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbPortaSerial.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbPortaSerial.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPortaSerial.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPortaSerial.Size = New System.Drawing.Size(70, 20)
        Me.cmbPortaSerial.TabIndex = 6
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
        'txtLinha1
        '
        Me.txtLinha1.Location = New System.Drawing.Point(198, 405)
        Me.txtLinha1.Name = "txtLinha1"
        Me.txtLinha1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLinha1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtLinha1.Size = New System.Drawing.Size(182, 20)
        Me.txtLinha1.TabIndex = 235
        '
        'cmbTempoExibi
        '
        Me.cmbTempoExibi.Location = New System.Drawing.Point(66, 405)
        Me.cmbTempoExibi.Name = "cmbTempoExibi"
        Me.cmbTempoExibi.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbTempoExibi.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbTempoExibi.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbTempoExibi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTempoExibi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbTempoExibi.Size = New System.Drawing.Size(128, 20)
        Me.cmbTempoExibi.TabIndex = 236
        '
        'txtLinha2
        '
        Me.txtLinha2.Location = New System.Drawing.Point(384, 405)
        Me.txtLinha2.Name = "txtLinha2"
        Me.txtLinha2.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLinha2.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtLinha2.Size = New System.Drawing.Size(182, 20)
        Me.txtLinha2.TabIndex = 237
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem27, Me.LayoutControlItem23, Me.EmptySpaceItem6, Me.LayoutControlItem32, Me.EmptySpaceItem7, Me.EmptySpaceItem1, Me.SimpleSeparator1, Me.EmptySpaceItem12, Me.EmptySpaceItem20, Me.LayoutControlItem29, Me.LayoutControlItem6, Me.LayoutControlItem46, Me.EmptySpaceItem4, Me.EmptySpaceItem15, Me.LayoutControlItem43, Me.LayoutControlItem44, Me.LayoutControlItem40, Me.LayoutControlItem42, Me.LayoutControlItem50, Me.LayoutControlItem52, Me.LayoutControlItem45, Me.LayoutControlItem41, Me.LayoutControlItem47, Me.LayoutControlItem48, Me.LayoutControlItem49, Me.LayoutControlItem53, Me.LayoutControlItem51, Me.LayoutControlItem54, Me.LayoutControlItem55, Me.LayoutControlItem56, Me.LayoutControlItem57, Me.LayoutControlItem58, Me.EmptySpaceItem16, Me.LayoutControlItem31, Me.LayoutControlItem36, Me.LayoutControlItem34, Me.LayoutControlItem33, Me.LayoutControlItem35, Me.LayoutControlItem37, Me.LayoutControlItem39, Me.LayoutControlItem38, Me.EmptySpaceItem21, Me.TabbedControlGroup1, Me.EmptySpaceItem8, Me.LayoutControlItem7})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(40, 40, 20, 40)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1007, 799)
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
        Me.LayoutControlItem23.Size = New System.Drawing.Size(109, 53)
        Me.LayoutControlItem23.Text = "LayoutControlItem6"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(319, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(454, 53)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.btnSalvar
        Me.LayoutControlItem32.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LayoutControlItem32.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(773, 0)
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
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(927, 10)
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
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(927, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 53)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(927, 2)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 515)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(927, 10)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem20
        '
        Me.EmptySpaceItem20.AllowHotTrack = False
        Me.EmptySpaceItem20.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(0, 729)
        Me.EmptySpaceItem20.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem20.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(927, 10)
        Me.EmptySpaceItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem20.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem20.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.grdControlTerminais
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 525)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(927, 204)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.LabelControl3
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 112)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(214, 17)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.LabelControl10
        Me.LayoutControlItem46.Location = New System.Drawing.Point(0, 85)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(927, 17)
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem46.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 75)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(916, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(927, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(0, 197)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(916, 10)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(927, 10)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem15.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.LabelControl7
        Me.LayoutControlItem43.Location = New System.Drawing.Point(0, 129)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(214, 17)
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem43.TextVisible = False
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.LabelControl8
        Me.LayoutControlItem44.Location = New System.Drawing.Point(0, 146)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(214, 17)
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem44.TextVisible = False
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.LabelControl4
        Me.LayoutControlItem40.Location = New System.Drawing.Point(0, 163)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(214, 17)
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem40.TextVisible = False
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.LabelControl6
        Me.LayoutControlItem42.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(214, 17)
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem42.TextVisible = False
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.LabelControl14
        Me.LayoutControlItem50.Location = New System.Drawing.Point(428, 112)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Size = New System.Drawing.Size(234, 17)
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem50.TextVisible = False
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.Control = Me.LabelControl16
        Me.LayoutControlItem52.Location = New System.Drawing.Point(428, 146)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.Size = New System.Drawing.Size(234, 17)
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem52.TextVisible = False
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.LabelControl9
        Me.LayoutControlItem45.Location = New System.Drawing.Point(214, 112)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(214, 17)
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem45.TextVisible = False
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.LabelControl5
        Me.LayoutControlItem41.Location = New System.Drawing.Point(214, 129)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(214, 17)
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem41.TextVisible = False
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.LabelControl11
        Me.LayoutControlItem47.Location = New System.Drawing.Point(214, 146)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(214, 17)
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem47.TextVisible = False
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.LabelControl12
        Me.LayoutControlItem48.Location = New System.Drawing.Point(214, 163)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(214, 17)
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem48.TextVisible = False
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.LabelControl13
        Me.LayoutControlItem49.Location = New System.Drawing.Point(214, 180)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(214, 17)
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem49.TextVisible = False
        '
        'LayoutControlItem53
        '
        Me.LayoutControlItem53.Control = Me.LabelControl17
        Me.LayoutControlItem53.Location = New System.Drawing.Point(428, 163)
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.LayoutControlItem53.Size = New System.Drawing.Size(234, 17)
        Me.LayoutControlItem53.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem53.TextVisible = False
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.LabelControl15
        Me.LayoutControlItem51.Location = New System.Drawing.Point(428, 129)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Size = New System.Drawing.Size(234, 17)
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem51.TextVisible = False
        '
        'LayoutControlItem54
        '
        Me.LayoutControlItem54.Control = Me.LabelControl18
        Me.LayoutControlItem54.Location = New System.Drawing.Point(428, 180)
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.LayoutControlItem54.Size = New System.Drawing.Size(499, 17)
        Me.LayoutControlItem54.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem54.TextVisible = False
        '
        'LayoutControlItem55
        '
        Me.LayoutControlItem55.Control = Me.LabelControl19
        Me.LayoutControlItem55.Location = New System.Drawing.Point(662, 112)
        Me.LayoutControlItem55.Name = "LayoutControlItem55"
        Me.LayoutControlItem55.Size = New System.Drawing.Size(265, 17)
        Me.LayoutControlItem55.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem55.TextVisible = False
        '
        'LayoutControlItem56
        '
        Me.LayoutControlItem56.Control = Me.LabelControl20
        Me.LayoutControlItem56.Location = New System.Drawing.Point(662, 129)
        Me.LayoutControlItem56.Name = "LayoutControlItem56"
        Me.LayoutControlItem56.Size = New System.Drawing.Size(265, 17)
        Me.LayoutControlItem56.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem56.TextVisible = False
        '
        'LayoutControlItem57
        '
        Me.LayoutControlItem57.Control = Me.LabelControl21
        Me.LayoutControlItem57.Location = New System.Drawing.Point(662, 146)
        Me.LayoutControlItem57.Name = "LayoutControlItem57"
        Me.LayoutControlItem57.Size = New System.Drawing.Size(265, 17)
        Me.LayoutControlItem57.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem57.TextVisible = False
        '
        'LayoutControlItem58
        '
        Me.LayoutControlItem58.Control = Me.LabelControl22
        Me.LayoutControlItem58.Location = New System.Drawing.Point(662, 163)
        Me.LayoutControlItem58.Name = "LayoutControlItem58"
        Me.LayoutControlItem58.Size = New System.Drawing.Size(265, 17)
        Me.LayoutControlItem58.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem58.TextVisible = False
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(0, 102)
        Me.EmptySpaceItem16.MaxSize = New System.Drawing.Size(916, 10)
        Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(927, 10)
        Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem16.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.chkSolicitarObservacao
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 446)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(224, 23)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        Me.LayoutControlItem31.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.chkSolicitarAtendente
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 469)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(224, 23)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.chkSolicitarEntregarNaMesa
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 492)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(224, 23)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        Me.LayoutControlItem34.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.chkGerarnumeroAutomatico
        Me.LayoutControlItem33.Location = New System.Drawing.Point(224, 446)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(224, 23)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        Me.LayoutControlItem33.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.chkTerminalValidacaoComanda
        Me.LayoutControlItem35.Location = New System.Drawing.Point(224, 469)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(224, 23)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextVisible = False
        Me.LayoutControlItem35.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.chkPedirSenha
        Me.LayoutControlItem37.Location = New System.Drawing.Point(224, 492)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(703, 23)
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem37.TextVisible = False
        Me.LayoutControlItem37.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.chkImprimirResumoGeralVenda
        Me.LayoutControlItem39.Location = New System.Drawing.Point(448, 446)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(479, 23)
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem39.TextVisible = False
        Me.LayoutControlItem39.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.chkImprimirResumoItensLancados
        Me.LayoutControlItem38.Location = New System.Drawing.Point(448, 469)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(479, 23)
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem38.TextVisible = False
        Me.LayoutControlItem38.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem21
        '
        Me.EmptySpaceItem21.AllowHotTrack = False
        Me.EmptySpaceItem21.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem21.Location = New System.Drawing.Point(0, 436)
        Me.EmptySpaceItem21.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem21.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem21.Name = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Size = New System.Drawing.Size(927, 10)
        Me.EmptySpaceItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem21.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem21.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 217)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup3
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(927, 219)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3})
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup3.AppearanceTabPage.Header.Options.UseFont = True
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(903, 173)
        Me.LayoutControlGroup3.Text = "Configuração"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.lciModulo, Me.LayoutControlItem9, Me.lciIpMt, Me.lciPortaMt, Me.lciTempoExibi, Me.lciTexto1, Me.lciTexto2, Me.LayoutControlItem8, Me.lciProtocolo})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(903, 173)
        Me.LayoutControlGroup2.Text = "Microterminal"
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.cmbNumeroTerminal
        Me.LayoutControlItem17.CustomizationFormText = "Tipo de Comunicação"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(80, 45)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(80, 45)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(80, 45)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "Nº Terminal"
        Me.LayoutControlItem17.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.chkBalanca
        Me.LayoutControlItem3.Location = New System.Drawing.Point(477, 40)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 17, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(74, 45)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        Me.LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.cmbModeloBalanca
        Me.LayoutControlItem4.CustomizationFormText = "Tipo de Comunicação"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(551, 40)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(154, 45)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(142, 45)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(143, 45)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Modelo Balança"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(128, 13)
        Me.LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.cmbPortaSerial
        Me.LayoutControlItem5.CustomizationFormText = "Tipo de Comunicação"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(694, 40)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(0, 45)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(1, 45)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(185, 45)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Porta Serial"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(128, 13)
        Me.LayoutControlItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciModulo
        '
        Me.lciModulo.Control = Me.cmbModulo
        Me.lciModulo.CustomizationFormText = "Tipo de Comunicação"
        Me.lciModulo.Location = New System.Drawing.Point(224, 40)
        Me.lciModulo.MaxSize = New System.Drawing.Size(110, 45)
        Me.lciModulo.MinSize = New System.Drawing.Size(100, 45)
        Me.lciModulo.Name = "lciModulo"
        Me.lciModulo.Size = New System.Drawing.Size(109, 45)
        Me.lciModulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciModulo.Text = "Módulo"
        Me.lciModulo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciModulo.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtEnderecoIpTerminal
        Me.LayoutControlItem9.Location = New System.Drawing.Point(333, 40)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(144, 45)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Endereço IP do Terminal"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciIpMt
        '
        Me.lciIpMt.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciIpMt.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lciIpMt.AppearanceItemCaption.Options.UseFont = True
        Me.lciIpMt.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciIpMt.Control = Me.txtMtIp
        Me.lciIpMt.Location = New System.Drawing.Point(0, 0)
        Me.lciIpMt.MaxSize = New System.Drawing.Size(0, 45)
        Me.lciIpMt.MinSize = New System.Drawing.Size(173, 40)
        Me.lciIpMt.Name = "lciIpMt"
        Me.lciIpMt.Size = New System.Drawing.Size(593, 40)
        Me.lciIpMt.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciIpMt.Text = "IP local desta maquina"
        Me.lciIpMt.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciIpMt.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciPortaMt
        '
        Me.lciPortaMt.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciPortaMt.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lciPortaMt.AppearanceItemCaption.Options.UseFont = True
        Me.lciPortaMt.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciPortaMt.Control = Me.txtPortaMicroterminal
        Me.lciPortaMt.Location = New System.Drawing.Point(593, 0)
        Me.lciPortaMt.MaxSize = New System.Drawing.Size(154, 40)
        Me.lciPortaMt.MinSize = New System.Drawing.Size(154, 40)
        Me.lciPortaMt.Name = "lciPortaMt"
        Me.lciPortaMt.Size = New System.Drawing.Size(154, 40)
        Me.lciPortaMt.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPortaMt.Text = "Porta MicroTerminal"
        Me.lciPortaMt.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPortaMt.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciTempoExibi
        '
        Me.lciTempoExibi.Control = Me.cmbTempoExibi
        Me.lciTempoExibi.Location = New System.Drawing.Point(0, 85)
        Me.lciTempoExibi.MaxSize = New System.Drawing.Size(132, 45)
        Me.lciTempoExibi.MinSize = New System.Drawing.Size(1, 45)
        Me.lciTempoExibi.Name = "lciTempoExibi"
        Me.lciTempoExibi.Size = New System.Drawing.Size(132, 45)
        Me.lciTempoExibi.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTempoExibi.Text = "Tempo Exibição"
        Me.lciTempoExibi.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTempoExibi.TextSize = New System.Drawing.Size(128, 13)
        Me.lciTempoExibi.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciTexto1
        '
        Me.lciTexto1.Control = Me.txtLinha1
        Me.lciTexto1.CustomizationFormText = "Linha 1(Limite de 10)"
        Me.lciTexto1.Location = New System.Drawing.Point(132, 85)
        Me.lciTexto1.MaxSize = New System.Drawing.Size(186, 45)
        Me.lciTexto1.MinSize = New System.Drawing.Size(1, 45)
        Me.lciTexto1.Name = "lciTexto1"
        Me.lciTexto1.Size = New System.Drawing.Size(186, 45)
        Me.lciTexto1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTexto1.Text = "Texto 1"
        Me.lciTexto1.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTexto1.TextSize = New System.Drawing.Size(128, 13)
        Me.lciTexto1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciTexto2
        '
        Me.lciTexto2.Control = Me.txtLinha2
        Me.lciTexto2.Location = New System.Drawing.Point(318, 85)
        Me.lciTexto2.MaxSize = New System.Drawing.Size(186, 40)
        Me.lciTexto2.MinSize = New System.Drawing.Size(132, 40)
        Me.lciTexto2.Name = "lciTexto2"
        Me.lciTexto2.Size = New System.Drawing.Size(561, 45)
        Me.lciTexto2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTexto2.Text = "Texto 2"
        Me.lciTexto2.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTexto2.TextSize = New System.Drawing.Size(128, 13)
        Me.lciTexto2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.cmbModeloTerminal
        Me.LayoutControlItem8.Location = New System.Drawing.Point(80, 40)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(144, 45)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "Modelo Terminal"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(128, 13)
        Me.LayoutControlItem8.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciProtocolo
        '
        Me.lciProtocolo.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciProtocolo.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lciProtocolo.AppearanceItemCaption.Options.UseFont = True
        Me.lciProtocolo.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciProtocolo.Control = Me.cboProtocolo
        Me.lciProtocolo.Location = New System.Drawing.Point(747, 0)
        Me.lciProtocolo.MaxSize = New System.Drawing.Size(132, 40)
        Me.lciProtocolo.MinSize = New System.Drawing.Size(132, 40)
        Me.lciProtocolo.Name = "lciProtocolo"
        Me.lciProtocolo.Size = New System.Drawing.Size(132, 40)
        Me.lciProtocolo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciProtocolo.Text = "Protocolo"
        Me.lciProtocolo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciProtocolo.TextSize = New System.Drawing.Size(128, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 207)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(927, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.SimpleButton1
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(44, 53)
        Me.LayoutControlItem7.Text = "LayoutControlItem8"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'TextEdit2
        '
        Me.TextEdit2.Location = New System.Drawing.Point(197, 433)
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.Size = New System.Drawing.Size(744, 20)
        Me.TextEdit2.TabIndex = 236
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.TextEdit2
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 130)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(879, 24)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(128, 13)
        '
        'frm_microterminais
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_microterminais"
        Me.ShowInTaskbar = False
        Me.Text = "frm_microterminais"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cboProtocolo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPortaMicroterminal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMtIp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEnderecoIpTerminal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbModeloTerminal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImprimirResumoGeralVenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImprimirResumoItensLancados.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPedirSenha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSolicitarAtendente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTerminalValidacaoComanda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSolicitarEntregarNaMesa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGerarnumeroAutomatico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSolicitarObservacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlTerminais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewTerminais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalanca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNumeroTerminal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbModulo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbModeloBalanca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPortaSerial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLinha1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTempoExibi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLinha2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciModulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciIpMt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPortaMt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTempoExibi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTexto1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTexto2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciProtocolo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
