<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_checkout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_checkout))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlTerminal = New DevExpress.XtraGrid.GridControl()
        Me.grdViewTerminal = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtPorta = New DevExpress.XtraEditors.TextEdit()
        Me.txtIp = New DevExpress.XtraEditors.TextEdit()
        Me.cboModelo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboEstoque = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboNumeroTerminal = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkHabilitar = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.grdControlTerminal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewTerminal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboModelo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEstoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNumeroTerminal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHabilitar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.grdControlTerminal)
        Me.LayoutControl1.Controls.Add(Me.txtPorta)
        Me.LayoutControl1.Controls.Add(Me.txtIp)
        Me.LayoutControl1.Controls.Add(Me.cboModelo)
        Me.LayoutControl1.Controls.Add(Me.cboEstoque)
        Me.LayoutControl1.Controls.Add(Me.cboNumeroTerminal)
        Me.LayoutControl1.Controls.Add(Me.chkHabilitar)
        Me.LayoutControl1.Controls.Add(Me.LabelControl2)
        Me.LayoutControl1.Controls.Add(Me.LabelControl3)
        Me.LayoutControl1.Controls.Add(Me.btnSalvar)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(912, 383, 650, 400))
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1008, 662)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'grdControlTerminal
        '
        Me.grdControlTerminal.Location = New System.Drawing.Point(54, 247)
        Me.grdControlTerminal.MainView = Me.grdViewTerminal
        Me.grdControlTerminal.Name = "grdControlTerminal"
        Me.grdControlTerminal.Size = New System.Drawing.Size(900, 351)
        Me.grdControlTerminal.TabIndex = 7
        Me.grdControlTerminal.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewTerminal})
        '
        'grdViewTerminal
        '
        Me.grdViewTerminal.GridControl = Me.grdControlTerminal
        Me.grdViewTerminal.Name = "grdViewTerminal"
        '
        'txtPorta
        '
        Me.txtPorta.EnterMoveNextControl = True
        Me.txtPorta.Location = New System.Drawing.Point(674, 201)
        Me.txtPorta.Name = "txtPorta"
        Me.txtPorta.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.txtPorta.Properties.Appearance.Options.UseBorderColor = True
        Me.txtPorta.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPorta.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtPorta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPorta.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtPorta.Size = New System.Drawing.Size(114, 20)
        Me.txtPorta.TabIndex = 4
        '
        'txtIp
        '
        Me.txtIp.EnterMoveNextControl = True
        Me.txtIp.Location = New System.Drawing.Point(390, 201)
        Me.txtIp.Name = "txtIp"
        Me.txtIp.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.txtIp.Properties.Appearance.Options.UseBorderColor = True
        Me.txtIp.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtIp.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtIp.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtIp.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtIp.Size = New System.Drawing.Size(280, 20)
        Me.txtIp.TabIndex = 3
        '
        'cboModelo
        '
        Me.cboModelo.Location = New System.Drawing.Point(792, 201)
        Me.cboModelo.Name = "cboModelo"
        Me.cboModelo.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cboModelo.Properties.Appearance.Options.UseBorderColor = True
        Me.cboModelo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboModelo.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cboModelo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboModelo.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cboModelo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cboModelo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboModelo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboModelo.Size = New System.Drawing.Size(150, 20)
        Me.cboModelo.TabIndex = 5
        '
        'cboEstoque
        '
        Me.cboEstoque.EnterMoveNextControl = True
        Me.cboEstoque.Location = New System.Drawing.Point(150, 201)
        Me.cboEstoque.Name = "cboEstoque"
        Me.cboEstoque.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cboEstoque.Properties.Appearance.Options.UseBorderColor = True
        Me.cboEstoque.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboEstoque.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cboEstoque.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboEstoque.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cboEstoque.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cboEstoque.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEstoque.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboEstoque.Size = New System.Drawing.Size(236, 20)
        Me.cboEstoque.TabIndex = 2
        '
        'cboNumeroTerminal
        '
        Me.cboNumeroTerminal.EnterMoveNextControl = True
        Me.cboNumeroTerminal.Location = New System.Drawing.Point(66, 201)
        Me.cboNumeroTerminal.Name = "cboNumeroTerminal"
        Me.cboNumeroTerminal.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cboNumeroTerminal.Properties.Appearance.Options.UseBorderColor = True
        Me.cboNumeroTerminal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboNumeroTerminal.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cboNumeroTerminal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboNumeroTerminal.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cboNumeroTerminal.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cboNumeroTerminal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboNumeroTerminal.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboNumeroTerminal.Size = New System.Drawing.Size(80, 20)
        Me.cboNumeroTerminal.TabIndex = 1
        '
        'chkHabilitar
        '
        Me.chkHabilitar.EnterMoveNextControl = True
        Me.chkHabilitar.Location = New System.Drawing.Point(54, 131)
        Me.chkHabilitar.Name = "chkHabilitar"
        Me.chkHabilitar.Properties.Caption = "Habilitar Check-Out Manual neste Pc"
        Me.chkHabilitar.Size = New System.Drawing.Size(900, 19)
        Me.chkHabilitar.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(86, 30)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(122, 28)
        Me.LabelControl2.TabIndex = 25
        Me.LabelControl2.Text = "Check-Out |"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(212, 30)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(105, 28)
        Me.LabelControl3.TabIndex = 26
        Me.LabelControl3.Text = "Configurar"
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
        Me.btnSalvar.TabIndex = 8
        Me.btnSalvar.Text = "Salvar"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem7, Me.LayoutControlItem27, Me.LayoutControlItem23, Me.EmptySpaceItem6, Me.LayoutControlItem32, Me.EmptySpaceItem3, Me.SimpleSeparator1, Me.EmptySpaceItem2, Me.TabbedControlGroup1, Me.LayoutControlItem29})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(40, 40, 20, 40)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1008, 662)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 592)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(928, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.LabelControl2
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(44, 0)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(126, 53)
        Me.LayoutControlItem27.Text = "LayoutControlItem7"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.LabelControl3
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(170, 0)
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
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(279, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(495, 53)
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
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 65)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(928, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 53)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(928, 2)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 55)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(928, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabbedControlGroup1.AppearanceTabPage.Header.Options.UseFont = True
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 75)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup3
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(928, 517)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3})
        Me.TabbedControlGroup1.Text = "Check-Out"
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlItem2, Me.LayoutControlItem8, Me.EmptySpaceItem4})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(904, 471)
        Me.LayoutControlGroup3.Text = "Check-Out"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem5})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(904, 82)
        Me.LayoutControlGroup2.Text = "Check-Out"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cboNumeroTerminal
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Nº Terminal"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.cboEstoque
        Me.LayoutControlItem4.Location = New System.Drawing.Point(84, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(154, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(240, 40)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Estoque"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtIp
        Me.LayoutControlItem6.Location = New System.Drawing.Point(324, 0)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(154, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(284, 40)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Ip Terminal"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtPorta
        Me.LayoutControlItem7.Location = New System.Drawing.Point(608, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(118, 40)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(118, 40)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(118, 40)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Porta(Default:6500)"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.cboModelo
        Me.LayoutControlItem5.Location = New System.Drawing.Point(726, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(154, 40)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(154, 40)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(154, 40)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Modelo"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkHabilitar
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(79, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(904, 24)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.grdControlTerminal
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(104, 41)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(904, 355)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 106)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(904, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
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
        'frm_checkout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 662)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_checkout"
        Me.ShowInTaskbar = False
        Me.Text = "Check-Out"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.grdControlTerminal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewTerminal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboModelo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEstoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNumeroTerminal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHabilitar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlTerminal As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewTerminal As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtPorta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIp As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboModelo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboEstoque As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboNumeroTerminal As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chkHabilitar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSalvar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
End Class
