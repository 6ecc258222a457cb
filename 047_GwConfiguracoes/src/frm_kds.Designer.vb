<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_kds
    Inherits DevExpress.XtraEditors.XtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_kds))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lciBase = New DevExpress.XtraLayout.LayoutControl()
        Me.cmbRepeteSom = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnSom = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbSom = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkTocarSom = New DevExpress.XtraEditors.CheckEdit()
        Me.txtTempoPreparoPadrao = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlSetores = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSetores = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.lcGpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciCmbSelecionarSom = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnTestarSom = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbRepetirSom = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lciBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lciBase.SuspendLayout()
        CType(Me.cmbRepeteSom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTocarSom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTempoPreparoPadrao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlSetores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSetores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbSelecionarSom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnTestarSom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbRepetirSom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lciBase
        '
        Me.lciBase.Controls.Add(Me.cmbRepeteSom)
        Me.lciBase.Controls.Add(Me.btnSom)
        Me.lciBase.Controls.Add(Me.cmbSom)
        Me.lciBase.Controls.Add(Me.chkTocarSom)
        Me.lciBase.Controls.Add(Me.txtTempoPreparoPadrao)
        Me.lciBase.Controls.Add(Me.grdControlSetores)
        Me.lciBase.Controls.Add(Me.LabelControl1)
        Me.lciBase.Controls.Add(Me.LabelControl2)
        Me.lciBase.Controls.Add(Me.btnSalvar)
        Me.lciBase.Controls.Add(Me.SimpleButton1)
        Me.lciBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lciBase.Location = New System.Drawing.Point(0, 0)
        Me.lciBase.Name = "lciBase"
        Me.lciBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lciBase.OptionsView.UseDefaultDragAndDropRendering = False
        Me.lciBase.Root = Me.lcGpBase
        Me.lciBase.Size = New System.Drawing.Size(1104, 667)
        Me.lciBase.TabIndex = 0
        Me.lciBase.Text = "LayoutControl1"
        '
        'cmbRepeteSom
        '
        Me.cmbRepeteSom.Location = New System.Drawing.Point(398, 109)
        Me.cmbRepeteSom.Name = "cmbRepeteSom"
        Me.cmbRepeteSom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbRepeteSom.Size = New System.Drawing.Size(50, 20)
        Me.cmbRepeteSom.TabIndex = 234
        Me.cmbRepeteSom.ToolTip = "Informa a quantidade de vezes em que o som" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "irá tocar a cada novo pedido."
        '
        'btnSom
        '
        Me.btnSom.ImageOptions.Image = CType(resources.GetObject("btnSom.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSom.Location = New System.Drawing.Point(300, 109)
        Me.btnSom.Name = "btnSom"
        Me.btnSom.Size = New System.Drawing.Size(59, 22)
        Me.btnSom.TabIndex = 233
        Me.btnSom.Text = "Testar"
        '
        'cmbSom
        '
        Me.cmbSom.Location = New System.Drawing.Point(208, 109)
        Me.cmbSom.Name = "cmbSom"
        Me.cmbSom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSom.Size = New System.Drawing.Size(88, 20)
        Me.cmbSom.TabIndex = 232
        '
        'chkTocarSom
        '
        Me.chkTocarSom.Location = New System.Drawing.Point(42, 109)
        Me.chkTocarSom.Name = "chkTocarSom"
        Me.chkTocarSom.Properties.Caption = "Tocar Som"
        Me.chkTocarSom.Size = New System.Drawing.Size(80, 19)
        Me.chkTocarSom.TabIndex = 231
        '
        'txtTempoPreparoPadrao
        '
        Me.txtTempoPreparoPadrao.EditValue = "40"
        Me.txtTempoPreparoPadrao.Location = New System.Drawing.Point(203, 85)
        Me.txtTempoPreparoPadrao.Name = "txtTempoPreparoPadrao"
        Me.txtTempoPreparoPadrao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtTempoPreparoPadrao.Properties.Appearance.Options.UseFont = True
        Me.txtTempoPreparoPadrao.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTempoPreparoPadrao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTempoPreparoPadrao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTempoPreparoPadrao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTempoPreparoPadrao.Size = New System.Drawing.Size(50, 20)
        Me.txtTempoPreparoPadrao.TabIndex = 230
        '
        'grdControlSetores
        '
        Me.grdControlSetores.Location = New System.Drawing.Point(42, 135)
        Me.grdControlSetores.MainView = Me.grdViewSetores
        Me.grdControlSetores.Name = "grdControlSetores"
        Me.grdControlSetores.Size = New System.Drawing.Size(1020, 368)
        Me.grdControlSetores.TabIndex = 229
        Me.grdControlSetores.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSetores})
        '
        'grdViewSetores
        '
        Me.grdViewSetores.GridControl = Me.grdControlSetores
        Me.grdViewSetores.Name = "grdViewSetores"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(86, 30)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(59, 28)
        Me.LabelControl1.TabIndex = 25
        Me.LabelControl1.Text = "KDS |"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(149, 30)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(105, 28)
        Me.LabelControl2.TabIndex = 26
        Me.LabelControl2.Text = "Configurar"
        '
        'btnSalvar
        '
        Me.btnSalvar.ImageOptions.Image = CType(resources.GetObject("btnSalvar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSalvar.Location = New System.Drawing.Point(912, 22)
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
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton1.Appearance.Options.UseBackColor = True
        Me.SimpleButton1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton1.Enabled = False
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(42, 25)
        Me.SimpleButton1.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.SimpleButton1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton1.MaximumSize = New System.Drawing.Size(40, 40)
        Me.SimpleButton1.MinimumSize = New System.Drawing.Size(40, 40)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SimpleButton1.Size = New System.Drawing.Size(40, 40)
        Me.SimpleButton1.TabIndex = 227
        '
        'lcGpBase
        '
        Me.lcGpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGpBase.GroupBordersVisible = False
        Me.lcGpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem27, Me.LayoutControlItem23, Me.EmptySpaceItem6, Me.LayoutControlItem32, Me.LayoutControlItem29, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem2, Me.LayoutControlItem1, Me.EmptySpaceItem3, Me.LayoutControlItem3, Me.EmptySpaceItem4, Me.lciCmbSelecionarSom, Me.lciBtnTestarSom, Me.lciCmbRepetirSom})
        Me.lcGpBase.Name = "lcGpBase"
        Me.lcGpBase.Padding = New DevExpress.XtraLayout.Utils.Padding(40, 40, 20, 40)
        Me.lcGpBase.Size = New System.Drawing.Size(1104, 667)
        Me.lcGpBase.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.LabelControl1
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(44, 0)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(63, 53)
        Me.LayoutControlItem27.Text = "LayoutControlItem7"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.LabelControl2
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(107, 0)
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
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(216, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(654, 53)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.btnSalvar
        Me.LayoutControlItem32.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LayoutControlItem32.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(870, 0)
        Me.LayoutControlItem32.MaxSize = New System.Drawing.Size(154, 0)
        Me.LayoutControlItem32.MinSize = New System.Drawing.Size(154, 44)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(154, 53)
        Me.LayoutControlItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem32.Text = "LayoutControlItem18"
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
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
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 485)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(1024, 122)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 53)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(1024, 10)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.grdControlSetores
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 113)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(1024, 372)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtTempoPreparoPadrao
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 63)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(215, 24)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(215, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(215, 24)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Tempo Preparo Padrão (Minutos)"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(158, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(215, 63)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(809, 24)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.chkTocarSom
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 87)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(84, 0)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(84, 23)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(84, 26)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(410, 87)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(614, 26)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciCmbSelecionarSom
        '
        Me.lciCmbSelecionarSom.Control = Me.cmbSom
        Me.lciCmbSelecionarSom.Location = New System.Drawing.Point(84, 87)
        Me.lciCmbSelecionarSom.MaxSize = New System.Drawing.Size(174, 24)
        Me.lciCmbSelecionarSom.MinSize = New System.Drawing.Size(174, 24)
        Me.lciCmbSelecionarSom.Name = "lciCmbSelecionarSom"
        Me.lciCmbSelecionarSom.Size = New System.Drawing.Size(174, 26)
        Me.lciCmbSelecionarSom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbSelecionarSom.Text = "Selecionar Som"
        Me.lciCmbSelecionarSom.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciCmbSelecionarSom.TextSize = New System.Drawing.Size(80, 13)
        Me.lciCmbSelecionarSom.TextToControlDistance = 2
        '
        'lciBtnTestarSom
        '
        Me.lciBtnTestarSom.Control = Me.btnSom
        Me.lciBtnTestarSom.Location = New System.Drawing.Point(258, 87)
        Me.lciBtnTestarSom.MaxSize = New System.Drawing.Size(63, 26)
        Me.lciBtnTestarSom.MinSize = New System.Drawing.Size(63, 26)
        Me.lciBtnTestarSom.Name = "lciBtnTestarSom"
        Me.lciBtnTestarSom.Size = New System.Drawing.Size(63, 26)
        Me.lciBtnTestarSom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnTestarSom.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnTestarSom.TextVisible = False
        '
        'lciCmbRepetirSom
        '
        Me.lciCmbRepetirSom.Control = Me.cmbRepeteSom
        Me.lciCmbRepetirSom.Location = New System.Drawing.Point(321, 87)
        Me.lciCmbRepetirSom.MaxSize = New System.Drawing.Size(89, 0)
        Me.lciCmbRepetirSom.MinSize = New System.Drawing.Size(89, 24)
        Me.lciCmbRepetirSom.Name = "lciCmbRepetirSom"
        Me.lciCmbRepetirSom.Size = New System.Drawing.Size(89, 26)
        Me.lciCmbRepetirSom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbRepetirSom.Text = "Tocar"
        Me.lciCmbRepetirSom.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciCmbRepetirSom.TextSize = New System.Drawing.Size(30, 20)
        Me.lciCmbRepetirSom.TextToControlDistance = 5
        '
        'frm_kds
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1104, 667)
        Me.Controls.Add(Me.lciBase)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_kds"
        Me.Text = "frm_kds"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.lciBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lciBase.ResumeLayout(False)
        CType(Me.cmbRepeteSom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTocarSom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTempoPreparoPadrao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlSetores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSetores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGpBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbSelecionarSom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnTestarSom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbRepetirSom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lciBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGpBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSalvar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grdControlSetores As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewSetores As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtTempoPreparoPadrao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkTocarSom As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnSom As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbSom As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciCmbSelecionarSom As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnTestarSom As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbRepeteSom As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciCmbRepetirSom As DevExpress.XtraLayout.LayoutControlItem
End Class
