<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_controle_vendas_visualizacao_modulos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_controle_vendas_visualizacao_modulos))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cboPainelTela = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboPainelControle = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboPainelSenha = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkTerminalLancamento = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDeliveryTeclado = New DevExpress.XtraEditors.CheckEdit()
        Me.chkBilheteiroServico = New DevExpress.XtraEditors.CheckEdit()
        Me.chkBilheteiroIngresso = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMesaTeclado = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCartaoTeclado = New DevExpress.XtraEditors.CheckEdit()
        Me.chkBalcaoTeclado = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.chkBalcaoTouch = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCartaoTouch = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMesaTouch = New DevExpress.XtraEditors.CheckEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTerminalLancamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPainelControle = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cboAreaControlePainel = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lciModuloPainel = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cboPainelTela.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPainelControle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPainelSenha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTerminalLancamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDeliveryTeclado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBilheteiroServico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBilheteiroIngresso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMesaTeclado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCartaoTeclado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBalcaoTeclado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBalcaoTouch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCartaoTouch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMesaTouch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTerminalLancamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPainelControle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboAreaControlePainel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciModuloPainel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.cboAreaControlePainel)
        Me.LayoutControl1.Controls.Add(Me.cboPainelTela)
        Me.LayoutControl1.Controls.Add(Me.cboPainelControle)
        Me.LayoutControl1.Controls.Add(Me.cboPainelSenha)
        Me.LayoutControl1.Controls.Add(Me.chkTerminalLancamento)
        Me.LayoutControl1.Controls.Add(Me.chkDeliveryTeclado)
        Me.LayoutControl1.Controls.Add(Me.chkBilheteiroServico)
        Me.LayoutControl1.Controls.Add(Me.chkBilheteiroIngresso)
        Me.LayoutControl1.Controls.Add(Me.chkMesaTeclado)
        Me.LayoutControl1.Controls.Add(Me.chkCartaoTeclado)
        Me.LayoutControl1.Controls.Add(Me.chkBalcaoTeclado)
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.LabelControl2)
        Me.LayoutControl1.Controls.Add(Me.btnSalvar)
        Me.LayoutControl1.Controls.Add(Me.chkBalcaoTouch)
        Me.LayoutControl1.Controls.Add(Me.chkCartaoTouch)
        Me.LayoutControl1.Controls.Add(Me.chkMesaTouch)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1055, 369, 650, 400)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Padding = New System.Windows.Forms.Padding(40)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1008, 661)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cboPainelTela
        '
        Me.cboPainelTela.Location = New System.Drawing.Point(354, 257)
        Me.cboPainelTela.Name = "cboPainelTela"
        Me.cboPainelTela.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPainelTela.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboPainelTela.Size = New System.Drawing.Size(270, 20)
        Me.cboPainelTela.TabIndex = 231
        '
        'cboPainelControle
        '
        Me.cboPainelControle.Location = New System.Drawing.Point(354, 217)
        Me.cboPainelControle.Name = "cboPainelControle"
        Me.cboPainelControle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPainelControle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboPainelControle.Size = New System.Drawing.Size(270, 20)
        Me.cboPainelControle.TabIndex = 230
        '
        'cboPainelSenha
        '
        Me.cboPainelSenha.Location = New System.Drawing.Point(354, 177)
        Me.cboPainelSenha.Name = "cboPainelSenha"
        Me.cboPainelSenha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPainelSenha.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboPainelSenha.Size = New System.Drawing.Size(270, 20)
        Me.cboPainelSenha.TabIndex = 229
        '
        'chkTerminalLancamento
        '
        Me.chkTerminalLancamento.Location = New System.Drawing.Point(66, 416)
        Me.chkTerminalLancamento.Name = "chkTerminalLancamento"
        Me.chkTerminalLancamento.Properties.Caption = "Terminal de Lançamento"
        Me.chkTerminalLancamento.Size = New System.Drawing.Size(236, 19)
        Me.chkTerminalLancamento.TabIndex = 228
        '
        'chkDeliveryTeclado
        '
        Me.chkDeliveryTeclado.Location = New System.Drawing.Point(66, 230)
        Me.chkDeliveryTeclado.Name = "chkDeliveryTeclado"
        Me.chkDeliveryTeclado.Properties.Caption = "Delivery "
        Me.chkDeliveryTeclado.Size = New System.Drawing.Size(236, 19)
        Me.chkDeliveryTeclado.TabIndex = 3
        '
        'chkBilheteiroServico
        '
        Me.chkBilheteiroServico.Location = New System.Drawing.Point(66, 515)
        Me.chkBilheteiroServico.Name = "chkBilheteiroServico"
        Me.chkBilheteiroServico.Properties.Caption = "Bilheteiro Serviço"
        Me.chkBilheteiroServico.Size = New System.Drawing.Size(236, 19)
        Me.chkBilheteiroServico.TabIndex = 8
        '
        'chkBilheteiroIngresso
        '
        Me.chkBilheteiroIngresso.Location = New System.Drawing.Point(66, 492)
        Me.chkBilheteiroIngresso.Name = "chkBilheteiroIngresso"
        Me.chkBilheteiroIngresso.Properties.Caption = "Bilheteiro Ingresso"
        Me.chkBilheteiroIngresso.Size = New System.Drawing.Size(236, 19)
        Me.chkBilheteiroIngresso.TabIndex = 7
        '
        'chkMesaTeclado
        '
        Me.chkMesaTeclado.Location = New System.Drawing.Point(66, 207)
        Me.chkMesaTeclado.Name = "chkMesaTeclado"
        Me.chkMesaTeclado.Properties.Caption = "Mesa "
        Me.chkMesaTeclado.Size = New System.Drawing.Size(236, 19)
        Me.chkMesaTeclado.TabIndex = 2
        '
        'chkCartaoTeclado
        '
        Me.chkCartaoTeclado.Location = New System.Drawing.Point(66, 184)
        Me.chkCartaoTeclado.Name = "chkCartaoTeclado"
        Me.chkCartaoTeclado.Properties.Caption = "Cartão "
        Me.chkCartaoTeclado.Size = New System.Drawing.Size(236, 19)
        Me.chkCartaoTeclado.TabIndex = 1
        '
        'chkBalcaoTeclado
        '
        Me.chkBalcaoTeclado.Location = New System.Drawing.Point(66, 161)
        Me.chkBalcaoTeclado.Name = "chkBalcaoTeclado"
        Me.chkBalcaoTeclado.Properties.Caption = "Balcão "
        Me.chkBalcaoTeclado.Size = New System.Drawing.Size(236, 19)
        Me.chkBalcaoTeclado.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(86, 30)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(213, 28)
        Me.LabelControl1.TabIndex = 25
        Me.LabelControl1.Text = "Controle de Vendas |"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(303, 30)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(243, 28)
        Me.LabelControl2.TabIndex = 26
        Me.LabelControl2.Text = "Visualização de Módulos"
        '
        'btnSalvar
        '
        Me.btnSalvar.ImageOptions.Image = CType(resources.GetObject("btnSalvar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSalvar.Location = New System.Drawing.Point(816, 22)
        Me.btnSalvar.LookAndFeel.SkinName = "McSkin"
        Me.btnSalvar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSalvar.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnSalvar.MinimumSize = New System.Drawing.Size(150, 40)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnSalvar.Size = New System.Drawing.Size(150, 40)
        Me.btnSalvar.TabIndex = 9
        Me.btnSalvar.Text = "Salvar"
        '
        'chkBalcaoTouch
        '
        Me.chkBalcaoTouch.Location = New System.Drawing.Point(66, 305)
        Me.chkBalcaoTouch.Name = "chkBalcaoTouch"
        Me.chkBalcaoTouch.Properties.Caption = "Balcão "
        Me.chkBalcaoTouch.Size = New System.Drawing.Size(236, 19)
        Me.chkBalcaoTouch.TabIndex = 4
        '
        'chkCartaoTouch
        '
        Me.chkCartaoTouch.Location = New System.Drawing.Point(66, 328)
        Me.chkCartaoTouch.Name = "chkCartaoTouch"
        Me.chkCartaoTouch.Properties.Caption = "Cartão "
        Me.chkCartaoTouch.Size = New System.Drawing.Size(236, 19)
        Me.chkCartaoTouch.TabIndex = 5
        '
        'chkMesaTouch
        '
        Me.chkMesaTouch.Location = New System.Drawing.Point(66, 351)
        Me.chkMesaTouch.Name = "chkMesaTouch"
        Me.chkMesaTouch.Properties.Caption = "Mesa "
        Me.chkMesaTouch.Size = New System.Drawing.Size(236, 19)
        Me.chkMesaTouch.TabIndex = 6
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
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem27, Me.LayoutControlItem23, Me.EmptySpaceItem6, Me.LayoutControlItem32, Me.EmptySpaceItem7, Me.SimpleSeparator1, Me.EmptySpaceItem5, Me.EmptySpaceItem8, Me.EmptySpaceItem13, Me.EmptySpaceItem3, Me.EmptySpaceItem9, Me.TabbedControlGroup1, Me.EmptySpaceItem4, Me.LayoutControlItem6, Me.TabbedControlGroup2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(40, 40, 20, 40)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1008, 661)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.LabelControl1
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(44, 0)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(217, 53)
        Me.LayoutControlItem27.Text = "LayoutControlItem7"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.LabelControl2
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(261, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(247, 53)
        Me.LayoutControlItem23.Text = "LayoutControlItem6"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(508, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(266, 53)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.btnSalvar
        Me.LayoutControlItem32.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LayoutControlItem32.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(774, 0)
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
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(928, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 53)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(928, 2)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 540)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(928, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(610, 75)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(318, 465)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 570)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(45, 10)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(45, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(928, 31)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem13.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 560)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(45, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(45, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(928, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 550)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(928, 10)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 75)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup5
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(288, 465)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5})
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup5.AppearanceTabPage.Header.Options.UseFont = True
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.EmptySpaceItem14, Me.LayoutControlGroup4, Me.EmptySpaceItem12, Me.LayoutControlGroup3, Me.LayoutControlGroup6})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(264, 419)
        Me.LayoutControlGroup5.Text = "Selecione os módulos "
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem10})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(264, 134)
        Me.LayoutControlGroup2.Text = "Operação Teclado"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkBalcaoTeclado
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(240, 23)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.chkCartaoTeclado
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(240, 23)
        Me.LayoutControlItem3.Text = "Cartão"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkMesaTeclado
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 46)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(240, 23)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.chkDeliveryTeclado
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 69)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(240, 23)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(0, 134)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(264, 10)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(264, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(264, 10)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem14.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup4.CustomizationFormText = "Módulos Teclado"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem7, Me.LayoutControlItem8})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(264, 111)
        Me.LayoutControlGroup4.Text = "Tela Touch Screen"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkBalcaoTouch
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(240, 23)
        Me.LayoutControlItem1.Text = "LayoutControlItem2"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.chkCartaoTouch
        Me.LayoutControlItem7.CustomizationFormText = "Cartão"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(240, 23)
        Me.LayoutControlItem7.Text = "Cartão"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.chkMesaTouch
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 46)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(240, 23)
        Me.LayoutControlItem8.Text = "LayoutControlItem4"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 321)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(264, 10)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(264, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(264, 10)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem9})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 331)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(264, 88)
        Me.LayoutControlGroup3.Text = "Gw Bilheteiro"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.chkBilheteiroIngresso
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(240, 23)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.chkBilheteiroServico
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(240, 23)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup6.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTerminalLancamento})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 255)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(264, 66)
        Me.LayoutControlGroup6.Text = "Terminal de Lançamento"
        '
        'lciTerminalLancamento
        '
        Me.lciTerminalLancamento.Control = Me.chkTerminalLancamento
        Me.lciTerminalLancamento.Location = New System.Drawing.Point(0, 0)
        Me.lciTerminalLancamento.MaxSize = New System.Drawing.Size(0, 24)
        Me.lciTerminalLancamento.MinSize = New System.Drawing.Size(79, 24)
        Me.lciTerminalLancamento.Name = "lciTerminalLancamento"
        Me.lciTerminalLancamento.Size = New System.Drawing.Size(240, 24)
        Me.lciTerminalLancamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTerminalLancamento.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTerminalLancamento.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 65)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(45, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(45, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(928, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.SimpleButton1
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(44, 53)
        Me.LayoutControlItem6.Text = "LayoutControlItem8"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'TabbedControlGroup2
        '
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(288, 75)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup7
        Me.TabbedControlGroup2.SelectedTabPageIndex = 0
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(322, 465)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup7})
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.AppearanceTabPage.Header.BackColor = System.Drawing.Color.White
        Me.LayoutControlGroup7.AppearanceTabPage.Header.BackColor2 = System.Drawing.Color.White
        Me.LayoutControlGroup7.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup7.AppearanceTabPage.Header.Options.UseBackColor = True
        Me.LayoutControlGroup7.AppearanceTabPage.Header.Options.UseFont = True
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup8})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(298, 419)
        Me.LayoutControlGroup7.Text = "Painel de Senha"
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup8.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup8.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup8.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.lciPainelControle, Me.LayoutControlItem13, Me.lciModuloPainel})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(298, 419)
        Me.LayoutControlGroup8.Text = "Módulo Controle"
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.cboPainelSenha
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(274, 40)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(274, 40)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(274, 40)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "Módulo"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciPainelControle
        '
        Me.lciPainelControle.Control = Me.cboPainelControle
        Me.lciPainelControle.Location = New System.Drawing.Point(0, 40)
        Me.lciPainelControle.Name = "lciPainelControle"
        Me.lciPainelControle.Size = New System.Drawing.Size(274, 40)
        Me.lciPainelControle.Text = "Setor Controle"
        Me.lciPainelControle.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciPainelControle.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.cboPainelTela
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 80)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(274, 40)
        Me.LayoutControlItem13.Text = "Visualização da Tela"
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(95, 13)
        '
        'cboAreaControlePainel
        '
        Me.cboAreaControlePainel.Location = New System.Drawing.Point(354, 297)
        Me.cboAreaControlePainel.Name = "cboAreaControlePainel"
        Me.cboAreaControlePainel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboAreaControlePainel.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboAreaControlePainel.Size = New System.Drawing.Size(270, 20)
        Me.cboAreaControlePainel.TabIndex = 232
        '
        'lciModuloPainel
        '
        Me.lciModuloPainel.Control = Me.cboAreaControlePainel
        Me.lciModuloPainel.Location = New System.Drawing.Point(0, 120)
        Me.lciModuloPainel.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciModuloPainel.MinSize = New System.Drawing.Size(159, 40)
        Me.lciModuloPainel.Name = "lciModuloPainel"
        Me.lciModuloPainel.Size = New System.Drawing.Size(274, 257)
        Me.lciModuloPainel.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciModuloPainel.Text = "Area de Controle"
        Me.lciModuloPainel.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciModuloPainel.TextSize = New System.Drawing.Size(95, 13)
        '
        'frm_controle_vendas_visualizacao_modulos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 661)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_controle_vendas_visualizacao_modulos"
        Me.ShowInTaskbar = False
        Me.Text = "frm_controle_vendas_visualizacao_modulos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cboPainelTela.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPainelControle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPainelSenha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTerminalLancamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDeliveryTeclado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBilheteiroServico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBilheteiroIngresso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMesaTeclado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCartaoTeclado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalcaoTeclado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalcaoTouch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCartaoTouch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMesaTouch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTerminalLancamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPainelControle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboAreaControlePainel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciModuloPainel, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents chkMesaTeclado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCartaoTeclado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBalcaoTeclado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents chkBalcaoTouch As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCartaoTouch As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMesaTouch As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkBilheteiroServico As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBilheteiroIngresso As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkDeliveryTeclado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkTerminalLancamento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciTerminalLancamento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboPainelSenha As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup8 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboPainelTela As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboPainelControle As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciPainelControle As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboAreaControlePainel As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciModuloPainel As DevExpress.XtraLayout.LayoutControlItem
End Class
