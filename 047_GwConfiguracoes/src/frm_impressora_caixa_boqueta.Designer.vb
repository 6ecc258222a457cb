<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_impressora_caixa_boqueta
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_impressora_caixa_boqueta))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cboColunas = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkGavetaSinal = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbModeloCaixa = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbIpCaixa = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbBipCaixa = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbEspacamentoCaixa = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnTestCaixa = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbComunicacaoCaixa = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbModeloBoqueta = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbIpBoqueta = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbBipBoqueta = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbEspacamentoBoqueta = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnTestBoqueta = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbComunicacaoBoqueta = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkAtivaBoqueta = New DevExpress.XtraEditors.CheckEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.abaProducao = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblIpCaixa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciGavetaSinal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciColunas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaBoqueta = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblIpBoqueta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cboColunas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGavetaSinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModeloCaixa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIpCaixa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBipCaixa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEspacamentoCaixa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbComunicacaoCaixa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModeloBoqueta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIpBoqueta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBipBoqueta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEspacamentoBoqueta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbComunicacaoBoqueta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAtivaBoqueta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaProducao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblIpCaixa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGavetaSinal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciColunas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaBoqueta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblIpBoqueta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.cboColunas)
        Me.LayoutControl1.Controls.Add(Me.chkGavetaSinal)
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.LabelControl2)
        Me.LayoutControl1.Controls.Add(Me.btnSalvar)
        Me.LayoutControl1.Controls.Add(Me.cmbModeloCaixa)
        Me.LayoutControl1.Controls.Add(Me.cmbIpCaixa)
        Me.LayoutControl1.Controls.Add(Me.cmbBipCaixa)
        Me.LayoutControl1.Controls.Add(Me.cmbEspacamentoCaixa)
        Me.LayoutControl1.Controls.Add(Me.btnTestCaixa)
        Me.LayoutControl1.Controls.Add(Me.cmbComunicacaoCaixa)
        Me.LayoutControl1.Controls.Add(Me.cmbModeloBoqueta)
        Me.LayoutControl1.Controls.Add(Me.cmbIpBoqueta)
        Me.LayoutControl1.Controls.Add(Me.cmbBipBoqueta)
        Me.LayoutControl1.Controls.Add(Me.cmbEspacamentoBoqueta)
        Me.LayoutControl1.Controls.Add(Me.btnTestBoqueta)
        Me.LayoutControl1.Controls.Add(Me.cmbComunicacaoBoqueta)
        Me.LayoutControl1.Controls.Add(Me.chkAtivaBoqueta)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(912, 382, 650, 400)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Padding = New System.Windows.Forms.Padding(5)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1024, 700)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cboColunas
        '
        Me.cboColunas.Location = New System.Drawing.Point(691, 194)
        Me.cboColunas.Name = "cboColunas"
        Me.cboColunas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColunas.Size = New System.Drawing.Size(60, 20)
        Me.cboColunas.TabIndex = 229
        '
        'chkGavetaSinal
        '
        Me.chkGavetaSinal.Location = New System.Drawing.Point(755, 189)
        Me.chkGavetaSinal.Name = "chkGavetaSinal"
        Me.chkGavetaSinal.Properties.Caption = "Sinal Invertido da Gaveta"
        Me.chkGavetaSinal.Size = New System.Drawing.Size(145, 19)
        Me.chkGavetaSinal.TabIndex = 228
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
        Me.LabelControl2.Size = New System.Drawing.Size(54, 28)
        Me.LabelControl2.TabIndex = 26
        Me.LabelControl2.Text = "Caixa"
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
        Me.btnSalvar.TabIndex = 11
        Me.btnSalvar.Text = "Salvar"
        '
        'cmbModeloCaixa
        '
        Me.cmbModeloCaixa.EnterMoveNextControl = True
        Me.cmbModeloCaixa.Location = New System.Drawing.Point(225, 194)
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
        Me.cmbIpCaixa.Location = New System.Drawing.Point(377, 194)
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
        Me.cmbBipCaixa.Location = New System.Drawing.Point(537, 194)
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
        Me.cmbBipCaixa.Size = New System.Drawing.Size(60, 20)
        Me.cmbBipCaixa.TabIndex = 3
        '
        'cmbEspacamentoCaixa
        '
        Me.cmbEspacamentoCaixa.EnterMoveNextControl = True
        Me.cmbEspacamentoCaixa.Location = New System.Drawing.Point(601, 194)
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
        'btnTestCaixa
        '
        Me.btnTestCaixa.ImageOptions.Image = CType(resources.GetObject("btnTestCaixa.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTestCaixa.Location = New System.Drawing.Point(904, 178)
        Me.btnTestCaixa.LookAndFeel.SkinName = "McSkin"
        Me.btnTestCaixa.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnTestCaixa.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnTestCaixa.MinimumSize = New System.Drawing.Size(40, 40)
        Me.btnTestCaixa.Name = "btnTestCaixa"
        Me.btnTestCaixa.Size = New System.Drawing.Size(40, 40)
        Me.btnTestCaixa.TabIndex = 202
        '
        'cmbComunicacaoCaixa
        '
        Me.cmbComunicacaoCaixa.EnterMoveNextControl = True
        Me.cmbComunicacaoCaixa.Location = New System.Drawing.Point(78, 194)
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
        Me.cmbComunicacaoCaixa.Size = New System.Drawing.Size(143, 20)
        Me.cmbComunicacaoCaixa.TabIndex = 0
        '
        'cmbModeloBoqueta
        '
        Me.cmbModeloBoqueta.EnterMoveNextControl = True
        Me.cmbModeloBoqueta.Location = New System.Drawing.Point(257, 336)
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
        Me.cmbIpBoqueta.Location = New System.Drawing.Point(409, 336)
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
        Me.cmbBipBoqueta.Location = New System.Drawing.Point(569, 336)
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
        Me.cmbEspacamentoBoqueta.Location = New System.Drawing.Point(649, 336)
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
        Me.btnTestBoqueta.Location = New System.Drawing.Point(739, 320)
        Me.btnTestBoqueta.LookAndFeel.SkinName = "McSkin"
        Me.btnTestBoqueta.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnTestBoqueta.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnTestBoqueta.MinimumSize = New System.Drawing.Size(40, 40)
        Me.btnTestBoqueta.Name = "btnTestBoqueta"
        Me.btnTestBoqueta.Size = New System.Drawing.Size(40, 40)
        Me.btnTestBoqueta.TabIndex = 201
        '
        'cmbComunicacaoBoqueta
        '
        Me.cmbComunicacaoBoqueta.EnterMoveNextControl = True
        Me.cmbComunicacaoBoqueta.Location = New System.Drawing.Point(78, 336)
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
        Me.cmbComunicacaoBoqueta.Size = New System.Drawing.Size(145, 20)
        Me.cmbComunicacaoBoqueta.TabIndex = 6
        '
        'chkAtivaBoqueta
        '
        Me.chkAtivaBoqueta.EnterMoveNextControl = True
        Me.chkAtivaBoqueta.Location = New System.Drawing.Point(55, 251)
        Me.chkAtivaBoqueta.Name = "chkAtivaBoqueta"
        Me.chkAtivaBoqueta.Properties.Caption = "Ativar Controle de Boqueta"
        Me.chkAtivaBoqueta.Size = New System.Drawing.Size(914, 19)
        Me.chkAtivaBoqueta.TabIndex = 5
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
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem27, Me.LayoutControlItem23, Me.EmptySpaceItem6, Me.LayoutControlItem32, Me.TabbedControlGroup2, Me.EmptySpaceItem2, Me.SimpleSeparator1, Me.EmptySpaceItem10, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(40, 40, 20, 40)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1024, 700)
        Me.LayoutControlGroup1.TextVisible = False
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
        Me.LayoutControlItem23.Size = New System.Drawing.Size(58, 53)
        Me.LayoutControlItem23.Text = "LayoutControlItem6"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(245, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(545, 53)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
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
        'TabbedControlGroup2
        '
        Me.TabbedControlGroup2.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabbedControlGroup2.AppearanceTabPage.Header.Options.UseFont = True
        Me.TabbedControlGroup2.CustomizationFormText = "TabbedControlGroup2"
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 75)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup4
        Me.TabbedControlGroup2.SelectedTabPageIndex = 0
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(944, 289)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4})
        Me.TabbedControlGroup2.Text = "Impressora Caixa"
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "Impressora Caixa"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.abaProducao, Me.LayoutControlItem34, Me.abaBoqueta, Me.EmptySpaceItem8, Me.EmptySpaceItem7, Me.EmptySpaceItem3})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(918, 241)
        Me.LayoutControlGroup4.Text = "Impressora Caixa"
        '
        'abaProducao
        '
        Me.abaProducao.CustomizationFormText = "Produção"
        Me.abaProducao.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.lblIpCaixa, Me.LayoutControlItem16, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItem17, Me.EmptySpaceItem1, Me.lciGavetaSinal, Me.lciColunas})
        Me.abaProducao.Location = New System.Drawing.Point(0, 10)
        Me.abaProducao.Name = "abaProducao"
        Me.abaProducao.Padding = New DevExpress.XtraLayout.Utils.Padding(20, 20, 15, 5)
        Me.abaProducao.Size = New System.Drawing.Size(918, 99)
        Me.abaProducao.Text = "Caixa"
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.cmbModeloCaixa
        Me.LayoutControlItem13.CustomizationFormText = "Modelo da Impressora"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(147, 0)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(152, 0)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(152, 40)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(152, 45)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "Modelo da Impressora"
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(120, 13)
        '
        'lblIpCaixa
        '
        Me.lblIpCaixa.Control = Me.cmbIpCaixa
        Me.lblIpCaixa.CustomizationFormText = "Endereço IP / Porta COM"
        Me.lblIpCaixa.Location = New System.Drawing.Point(299, 0)
        Me.lblIpCaixa.MaxSize = New System.Drawing.Size(160, 0)
        Me.lblIpCaixa.MinSize = New System.Drawing.Size(160, 40)
        Me.lblIpCaixa.Name = "lblIpCaixa"
        Me.lblIpCaixa.Size = New System.Drawing.Size(160, 45)
        Me.lblIpCaixa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblIpCaixa.Text = "Endereço IP / Porta COM"
        Me.lblIpCaixa.TextLocation = DevExpress.Utils.Locations.Top
        Me.lblIpCaixa.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.cmbBipCaixa
        Me.LayoutControlItem16.CustomizationFormText = "Bip"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(459, 0)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(64, 0)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(64, 40)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(64, 45)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "Bip"
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.cmbEspacamentoCaixa
        Me.LayoutControlItem4.CustomizationFormText = "Espaçamento"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(523, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(90, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(90, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(90, 45)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Espaçamento"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnTestCaixa
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(826, 0)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(46, 45)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "LayoutControlItem18"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.cmbComunicacaoCaixa
        Me.LayoutControlItem17.CustomizationFormText = "Tipo de Comunicação"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(184, 45)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(142, 45)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(147, 45)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "Tipo de Comunicação"
        Me.LayoutControlItem17.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(120, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 45)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(872, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciGavetaSinal
        '
        Me.lciGavetaSinal.Control = Me.chkGavetaSinal
        Me.lciGavetaSinal.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciGavetaSinal.FillControlToClientArea = False
        Me.lciGavetaSinal.Location = New System.Drawing.Point(677, 0)
        Me.lciGavetaSinal.MaxSize = New System.Drawing.Size(149, 0)
        Me.lciGavetaSinal.MinSize = New System.Drawing.Size(149, 23)
        Me.lciGavetaSinal.Name = "lciGavetaSinal"
        Me.lciGavetaSinal.Size = New System.Drawing.Size(149, 45)
        Me.lciGavetaSinal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGavetaSinal.Text = "Sinal"
        Me.lciGavetaSinal.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGavetaSinal.TextVisible = False
        Me.lciGavetaSinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciColunas
        '
        Me.lciColunas.Control = Me.cboColunas
        Me.lciColunas.Location = New System.Drawing.Point(613, 0)
        Me.lciColunas.MaxSize = New System.Drawing.Size(64, 0)
        Me.lciColunas.MinSize = New System.Drawing.Size(64, 24)
        Me.lciColunas.Name = "lciColunas"
        Me.lciColunas.Size = New System.Drawing.Size(64, 45)
        Me.lciColunas.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciColunas.Text = "Colunas"
        Me.lciColunas.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciColunas.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.chkAtivaBoqueta
        Me.LayoutControlItem34.CustomizationFormText = "LayoutControlItem34"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 119)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(918, 23)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        Me.LayoutControlItem34.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'abaBoqueta
        '
        Me.abaBoqueta.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.abaBoqueta.AppearanceTabPage.Header.Options.UseFont = True
        Me.abaBoqueta.CustomizationFormText = "Impressora de Expedição"
        Me.abaBoqueta.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem7, Me.lblIpBoqueta, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11})
        Me.abaBoqueta.Location = New System.Drawing.Point(0, 152)
        Me.abaBoqueta.Name = "abaBoqueta"
        Me.abaBoqueta.Padding = New DevExpress.XtraLayout.Utils.Padding(20, 20, 15, 5)
        Me.abaBoqueta.Size = New System.Drawing.Size(918, 89)
        Me.abaBoqueta.Text = "Impressora Boqueta"
        Me.abaBoqueta.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.cmbComunicacaoBoqueta
        Me.LayoutControlItem12.CustomizationFormText = "Tipo de Comunicação"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(184, 45)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(142, 45)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(179, 45)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "Tipo de Comunicação"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.cmbModeloBoqueta
        Me.LayoutControlItem7.CustomizationFormText = "Modelo da Impressora"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(179, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(152, 0)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(152, 40)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(152, 45)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Modelo da Impressora"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(120, 13)
        '
        'lblIpBoqueta
        '
        Me.lblIpBoqueta.Control = Me.cmbIpBoqueta
        Me.lblIpBoqueta.CustomizationFormText = "Endereço IP / Porta COM"
        Me.lblIpBoqueta.Location = New System.Drawing.Point(331, 0)
        Me.lblIpBoqueta.MaxSize = New System.Drawing.Size(160, 0)
        Me.lblIpBoqueta.MinSize = New System.Drawing.Size(160, 40)
        Me.lblIpBoqueta.Name = "lblIpBoqueta"
        Me.lblIpBoqueta.Size = New System.Drawing.Size(160, 45)
        Me.lblIpBoqueta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblIpBoqueta.Text = "Endereço IP / Porta COM"
        Me.lblIpBoqueta.TextLocation = DevExpress.Utils.Locations.Top
        Me.lblIpBoqueta.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.cmbBipBoqueta
        Me.LayoutControlItem9.CustomizationFormText = "Bip"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(491, 0)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(84, 0)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(80, 40)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(80, 45)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Bip"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.cmbEspacamentoBoqueta
        Me.LayoutControlItem10.CustomizationFormText = "Espaçamento"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(571, 0)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(90, 0)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(90, 40)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(90, 45)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "Espaçamento"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.btnTestBoqueta
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(661, 0)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(211, 45)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "LayoutControlItem18"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 142)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(918, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 109)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(918, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(918, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 55)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 20)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(104, 20)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(944, 20)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 53)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(944, 2)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 364)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(944, 276)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.SimpleButton1
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(44, 53)
        Me.LayoutControlItem3.Text = "LayoutControlItem8"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'frm_impressora_caixa_boqueta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.ControlBox = False
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_impressora_caixa_boqueta"
        Me.Text = "frm_impressora_caixa_boqueta"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cboColunas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGavetaSinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbModeloCaixa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIpCaixa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBipCaixa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEspacamentoCaixa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbComunicacaoCaixa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbModeloBoqueta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIpBoqueta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBipBoqueta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEspacamentoBoqueta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbComunicacaoBoqueta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAtivaBoqueta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaProducao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblIpCaixa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGavetaSinal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciColunas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaBoqueta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblIpBoqueta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSalvar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbModeloCaixa As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbIpCaixa As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbBipCaixa As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbEspacamentoCaixa As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnTestCaixa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbComunicacaoCaixa As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents abaProducao As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblIpCaixa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents cmbModeloBoqueta As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbIpBoqueta As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbBipBoqueta As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbEspacamentoBoqueta As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnTestBoqueta As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbComunicacaoBoqueta As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chkAtivaBoqueta As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents abaBoqueta As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblIpBoqueta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkGavetaSinal As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciGavetaSinal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboColunas As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciColunas As DevExpress.XtraLayout.LayoutControlItem
End Class
