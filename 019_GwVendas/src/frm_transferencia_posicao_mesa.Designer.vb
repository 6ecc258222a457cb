<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_transferencia_posicao_mesa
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
        Me.lcTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New GwFormControles.GwBotaoMenuFechar()
        Me.lblTitulo = New GwFormControles.GwTituloSuperiorBranco()
        Me.lcGTitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFecharTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnTransferir = New GwVendas.GwBotaoMenuPreto()
        Me.lcgRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnTransferir = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.optOpcao = New DevExpress.XtraEditors.RadioGroup()
        Me.pnDestino = New System.Windows.Forms.Panel()
        Me.txtDestino = New DevExpress.XtraEditors.TextEdit()
        Me.pnPosicao = New System.Windows.Forms.Panel()
        Me.txtPosicao = New DevExpress.XtraEditors.TextEdit()
        Me.pnMesa = New System.Windows.Forms.Panel()
        Me.txtMesa = New DevExpress.XtraEditors.TextEdit()
        Me.pnTeclado = New System.Windows.Forms.Panel()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTeclado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMesa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPosicao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDestino = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciOpcao = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcTitulo.SuspendLayout()
        CType(Me.lcGTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFecharTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcRodape.SuspendLayout()
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnTransferir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.optOpcao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnDestino.SuspendLayout()
        CType(Me.txtDestino.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPosicao.SuspendLayout()
        CType(Me.txtPosicao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnMesa.SuspendLayout()
        CType(Me.txtMesa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMesa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPosicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDestino, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOpcao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcTitulo
        '
        Me.lcTitulo.AllowCustomization = False
        Me.lcTitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lcTitulo.Controls.Add(Me.btnFechar)
        Me.lcTitulo.Controls.Add(Me.lblTitulo)
        Me.lcTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lcTitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.lcTitulo.MaximumSize = New System.Drawing.Size(0, 84)
        Me.lcTitulo.MinimumSize = New System.Drawing.Size(0, 84)
        Me.lcTitulo.Name = "lcTitulo"
        Me.lcTitulo.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(749, 0, 650, 400)
        Me.lcTitulo.OptionsFocus.EnableAutoTabOrder = False
        Me.lcTitulo.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcTitulo.Root = Me.lcGTitulo
        Me.lcTitulo.Size = New System.Drawing.Size(434, 84)
        Me.lcTitulo.TabIndex = 0
        Me.lcTitulo.Text = "LayoutControl1"
        '
        'btnFechar
        '
        Me.btnFechar.Location = New System.Drawing.Point(364, 0)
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
        Me.lblTitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(366, 84)
        Me.lblTitulo.TabIndex = 4
        Me.lblTitulo.Tag = "  Título"
        '
        'lcGTitulo
        '
        Me.lcGTitulo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGTitulo.GroupBordersVisible = False
        Me.lcGTitulo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTitulo, Me.lciBtnFecharTitulo})
        Me.lcGTitulo.Name = "Root"
        Me.lcGTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcGTitulo.Size = New System.Drawing.Size(434, 84)
        Me.lcGTitulo.TextVisible = False
        '
        'lciTitulo
        '
        Me.lciTitulo.Control = Me.lblTitulo
        Me.lciTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciTitulo.MinSize = New System.Drawing.Size(204, 24)
        Me.lciTitulo.Name = "lciTitulo"
        Me.lciTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(-2, 0, 0, 0)
        Me.lciTitulo.Size = New System.Drawing.Size(364, 84)
        Me.lciTitulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTitulo.TextVisible = False
        '
        'lciBtnFecharTitulo
        '
        Me.lciBtnFecharTitulo.Control = Me.btnFechar
        Me.lciBtnFecharTitulo.Location = New System.Drawing.Point(364, 0)
        Me.lciBtnFecharTitulo.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnFecharTitulo.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnFecharTitulo.Name = "lciBtnFecharTitulo"
        Me.lciBtnFecharTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFecharTitulo.Size = New System.Drawing.Size(70, 84)
        Me.lciBtnFecharTitulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFecharTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFecharTitulo.TextVisible = False
        '
        'lcRodape
        '
        Me.lcRodape.AllowCustomization = False
        Me.lcRodape.Controls.Add(Me.btnTransferir)
        Me.lcRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcRodape.Location = New System.Drawing.Point(0, 469)
        Me.lcRodape.Margin = New System.Windows.Forms.Padding(0)
        Me.lcRodape.MaximumSize = New System.Drawing.Size(0, 84)
        Me.lcRodape.MinimumSize = New System.Drawing.Size(0, 84)
        Me.lcRodape.Name = "lcRodape"
        Me.lcRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcRodape.Root = Me.lcgRodape
        Me.lcRodape.Size = New System.Drawing.Size(434, 84)
        Me.lcRodape.TabIndex = 1
        Me.lcRodape.Text = "LayoutControl1"
        '
        'btnTransferir
        '
        Me.btnTransferir.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnTransferir.Location = New System.Drawing.Point(0, 0)
        Me.btnTransferir.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTransferir.Name = "btnTransferir"
        Me.btnTransferir.Size = New System.Drawing.Size(434, 84)
        Me.btnTransferir.TabIndex = 4
        '
        'lcgRodape
        '
        Me.lcgRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgRodape.GroupBordersVisible = False
        Me.lcgRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnTransferir})
        Me.lcgRodape.Name = "lcgRodape"
        Me.lcgRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgRodape.Size = New System.Drawing.Size(434, 84)
        Me.lcgRodape.TextVisible = False
        '
        'lciBtnTransferir
        '
        Me.lciBtnTransferir.Control = Me.btnTransferir
        Me.lciBtnTransferir.Location = New System.Drawing.Point(0, 0)
        Me.lciBtnTransferir.MinSize = New System.Drawing.Size(5, 5)
        Me.lciBtnTransferir.Name = "lciBtnTransferir"
        Me.lciBtnTransferir.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnTransferir.Size = New System.Drawing.Size(434, 84)
        Me.lciBtnTransferir.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnTransferir.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnTransferir.TextVisible = False
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.optOpcao)
        Me.lcBase.Controls.Add(Me.pnDestino)
        Me.lcBase.Controls.Add(Me.pnPosicao)
        Me.lcBase.Controls.Add(Me.pnMesa)
        Me.lcBase.Controls.Add(Me.pnTeclado)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 84)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(749, 177, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(434, 385)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'optOpcao
        '
        Me.optOpcao.EditValue = True
        Me.optOpcao.Location = New System.Drawing.Point(12, 12)
        Me.optOpcao.Name = "optOpcao"
        Me.optOpcao.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOpcao.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.optOpcao.Properties.Appearance.Options.UseFont = True
        Me.optOpcao.Properties.Appearance.Options.UseForeColor = True
        Me.optOpcao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.optOpcao.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Para Mesa"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Para Posição")})
        Me.optOpcao.Size = New System.Drawing.Size(130, 75)
        Me.optOpcao.TabIndex = 0
        '
        'pnDestino
        '
        Me.pnDestino.BackColor = System.Drawing.Color.White
        Me.pnDestino.Controls.Add(Me.txtDestino)
        Me.pnDestino.Location = New System.Drawing.Point(12, 275)
        Me.pnDestino.Margin = New System.Windows.Forms.Padding(0)
        Me.pnDestino.MaximumSize = New System.Drawing.Size(0, 50)
        Me.pnDestino.MinimumSize = New System.Drawing.Size(0, 50)
        Me.pnDestino.Name = "pnDestino"
        Me.pnDestino.Size = New System.Drawing.Size(130, 50)
        Me.pnDestino.TabIndex = 8
        '
        'txtDestino
        '
        Me.txtDestino.Location = New System.Drawing.Point(6, 8)
        Me.txtDestino.Name = "txtDestino"
        Me.txtDestino.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDestino.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.txtDestino.Properties.Appearance.Options.UseFont = True
        Me.txtDestino.Properties.Appearance.Options.UseForeColor = True
        Me.txtDestino.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDestino.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtDestino.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtDestino.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDestino.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDestino.Size = New System.Drawing.Size(119, 38)
        Me.txtDestino.TabIndex = 3
        '
        'pnPosicao
        '
        Me.pnPosicao.BackColor = System.Drawing.Color.White
        Me.pnPosicao.Controls.Add(Me.txtPosicao)
        Me.pnPosicao.Location = New System.Drawing.Point(12, 194)
        Me.pnPosicao.Margin = New System.Windows.Forms.Padding(0)
        Me.pnPosicao.MaximumSize = New System.Drawing.Size(0, 50)
        Me.pnPosicao.MinimumSize = New System.Drawing.Size(0, 50)
        Me.pnPosicao.Name = "pnPosicao"
        Me.pnPosicao.Size = New System.Drawing.Size(130, 50)
        Me.pnPosicao.TabIndex = 7
        '
        'txtPosicao
        '
        Me.txtPosicao.EnterMoveNextControl = True
        Me.txtPosicao.Location = New System.Drawing.Point(5, 9)
        Me.txtPosicao.Name = "txtPosicao"
        Me.txtPosicao.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPosicao.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.txtPosicao.Properties.Appearance.Options.UseFont = True
        Me.txtPosicao.Properties.Appearance.Options.UseForeColor = True
        Me.txtPosicao.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPosicao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPosicao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtPosicao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPosicao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPosicao.Size = New System.Drawing.Size(119, 38)
        Me.txtPosicao.TabIndex = 2
        '
        'pnMesa
        '
        Me.pnMesa.BackColor = System.Drawing.Color.White
        Me.pnMesa.Controls.Add(Me.txtMesa)
        Me.pnMesa.Location = New System.Drawing.Point(12, 113)
        Me.pnMesa.Margin = New System.Windows.Forms.Padding(0)
        Me.pnMesa.MaximumSize = New System.Drawing.Size(130, 50)
        Me.pnMesa.MinimumSize = New System.Drawing.Size(130, 50)
        Me.pnMesa.Name = "pnMesa"
        Me.pnMesa.Size = New System.Drawing.Size(130, 50)
        Me.pnMesa.TabIndex = 6
        '
        'txtMesa
        '
        Me.txtMesa.EnterMoveNextControl = True
        Me.txtMesa.Location = New System.Drawing.Point(5, 6)
        Me.txtMesa.Name = "txtMesa"
        Me.txtMesa.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMesa.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.txtMesa.Properties.Appearance.Options.UseFont = True
        Me.txtMesa.Properties.Appearance.Options.UseForeColor = True
        Me.txtMesa.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMesa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtMesa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtMesa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMesa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtMesa.Size = New System.Drawing.Size(120, 38)
        Me.txtMesa.TabIndex = 1
        '
        'pnTeclado
        '
        Me.pnTeclado.Location = New System.Drawing.Point(165, 80)
        Me.pnTeclado.MaximumSize = New System.Drawing.Size(238, 224)
        Me.pnTeclado.MinimumSize = New System.Drawing.Size(238, 224)
        Me.pnTeclado.Name = "pnTeclado"
        Me.pnTeclado.Size = New System.Drawing.Size(238, 224)
        Me.pnTeclado.TabIndex = 5
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTeclado, Me.lciMesa, Me.lciPosicao, Me.lciDestino, Me.lciOpcao})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(434, 385)
        Me.lcgBase.TextVisible = False
        '
        'lciTeclado
        '
        Me.lciTeclado.Control = Me.pnTeclado
        Me.lciTeclado.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciTeclado.FillControlToClientArea = False
        Me.lciTeclado.Location = New System.Drawing.Point(134, 0)
        Me.lciTeclado.MinSize = New System.Drawing.Size(1, 24)
        Me.lciTeclado.Name = "lciTeclado"
        Me.lciTeclado.Size = New System.Drawing.Size(280, 365)
        Me.lciTeclado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTeclado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTeclado.TextVisible = False
        '
        'lciMesa
        '
        Me.lciMesa.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciMesa.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciMesa.AppearanceItemCaption.Options.UseFont = True
        Me.lciMesa.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciMesa.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lciMesa.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lciMesa.Control = Me.pnMesa
        Me.lciMesa.Location = New System.Drawing.Point(0, 79)
        Me.lciMesa.MaxSize = New System.Drawing.Size(134, 81)
        Me.lciMesa.MinSize = New System.Drawing.Size(134, 81)
        Me.lciMesa.Name = "lciMesa"
        Me.lciMesa.Size = New System.Drawing.Size(134, 81)
        Me.lciMesa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMesa.Text = "Mesa"
        Me.lciMesa.TextLocation = DevExpress.Utils.Locations.Right
        Me.lciMesa.TextSize = New System.Drawing.Size(57, 19)
        '
        'lciPosicao
        '
        Me.lciPosicao.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciPosicao.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciPosicao.AppearanceItemCaption.Options.UseFont = True
        Me.lciPosicao.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciPosicao.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lciPosicao.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lciPosicao.Control = Me.pnPosicao
        Me.lciPosicao.Location = New System.Drawing.Point(0, 160)
        Me.lciPosicao.MaxSize = New System.Drawing.Size(134, 81)
        Me.lciPosicao.MinSize = New System.Drawing.Size(134, 81)
        Me.lciPosicao.Name = "lciPosicao"
        Me.lciPosicao.Size = New System.Drawing.Size(134, 81)
        Me.lciPosicao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPosicao.Text = "Posição"
        Me.lciPosicao.TextLocation = DevExpress.Utils.Locations.Right
        Me.lciPosicao.TextSize = New System.Drawing.Size(57, 19)
        '
        'lciDestino
        '
        Me.lciDestino.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciDestino.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciDestino.AppearanceItemCaption.Options.UseFont = True
        Me.lciDestino.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciDestino.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lciDestino.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lciDestino.Control = Me.pnDestino
        Me.lciDestino.Location = New System.Drawing.Point(0, 241)
        Me.lciDestino.MaxSize = New System.Drawing.Size(134, 81)
        Me.lciDestino.MinSize = New System.Drawing.Size(134, 81)
        Me.lciDestino.Name = "lciDestino"
        Me.lciDestino.Size = New System.Drawing.Size(134, 124)
        Me.lciDestino.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDestino.Text = "Destino"
        Me.lciDestino.TextLocation = DevExpress.Utils.Locations.Right
        Me.lciDestino.TextSize = New System.Drawing.Size(57, 19)
        '
        'lciOpcao
        '
        Me.lciOpcao.Control = Me.optOpcao
        Me.lciOpcao.Location = New System.Drawing.Point(0, 0)
        Me.lciOpcao.MaxSize = New System.Drawing.Size(0, 79)
        Me.lciOpcao.MinSize = New System.Drawing.Size(1, 79)
        Me.lciOpcao.Name = "lciOpcao"
        Me.lciOpcao.Size = New System.Drawing.Size(134, 79)
        Me.lciOpcao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOpcao.TextLocation = DevExpress.Utils.Locations.Right
        Me.lciOpcao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciOpcao.TextVisible = False
        '
        'frm_transferencia_posicao_mesa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(434, 553)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcRodape)
        Me.Controls.Add(Me.lcTitulo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_transferencia_posicao_mesa"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_transferencia_posicao_mesa"
        CType(Me.lcTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcTitulo.ResumeLayout(False)
        CType(Me.lcGTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFecharTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcRodape.ResumeLayout(False)
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnTransferir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.optOpcao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnDestino.ResumeLayout(False)
        CType(Me.txtDestino.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPosicao.ResumeLayout(False)
        CType(Me.txtPosicao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnMesa.ResumeLayout(False)
        CType(Me.txtMesa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMesa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPosicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDestino, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOpcao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lcTitulo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGTitulo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblTitulo As GwTituloSuperiorBranco
    Friend WithEvents lciTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFechar As GwBotaoMenuFechar
    Friend WithEvents lciBtnFecharTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnTransferir As GwBotaoMenuPreto
    Friend WithEvents lciBtnTransferir As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents pnDestino As System.Windows.Forms.Panel
    Friend WithEvents pnPosicao As System.Windows.Forms.Panel
    Friend WithEvents pnMesa As System.Windows.Forms.Panel
    Friend WithEvents pnTeclado As System.Windows.Forms.Panel
    Friend WithEvents lciTeclado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciMesa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPosicao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDestino As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtMesa As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDestino As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPosicao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents optOpcao As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents lciOpcao As DevExpress.XtraLayout.LayoutControlItem
End Class
