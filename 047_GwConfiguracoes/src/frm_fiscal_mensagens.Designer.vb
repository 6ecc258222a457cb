<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_fiscal_mensagens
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_fiscal_mensagens))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.chkMsgCupomFiscal = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMsgPreConta = New DevExpress.XtraEditors.CheckEdit()
        Me.txtMsgCupomFiscal3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtMsgCupomFiscal2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtMsgCupomFiscal1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtMsgPreConta3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtMsgPreConta2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtMsgPreConta1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlGrupoPreConta = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutGrupoCupomFiscal = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.chkMsgCupomFiscal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMsgPreConta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMsgCupomFiscal3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMsgCupomFiscal2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMsgCupomFiscal1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMsgPreConta3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMsgPreConta2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMsgPreConta1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGrupoPreConta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutGrupoCupomFiscal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.chkMsgCupomFiscal)
        Me.LayoutControl1.Controls.Add(Me.chkMsgPreConta)
        Me.LayoutControl1.Controls.Add(Me.txtMsgCupomFiscal3)
        Me.LayoutControl1.Controls.Add(Me.txtMsgCupomFiscal2)
        Me.LayoutControl1.Controls.Add(Me.txtMsgCupomFiscal1)
        Me.LayoutControl1.Controls.Add(Me.txtMsgPreConta3)
        Me.LayoutControl1.Controls.Add(Me.txtMsgPreConta2)
        Me.LayoutControl1.Controls.Add(Me.txtMsgPreConta1)
        Me.LayoutControl1.Controls.Add(Me.LabelControl3)
        Me.LayoutControl1.Controls.Add(Me.LabelControl4)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton2)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Padding = New System.Windows.Forms.Padding(40)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1008, 682)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'chkMsgCupomFiscal
        '
        Me.chkMsgCupomFiscal.Location = New System.Drawing.Point(54, 330)
        Me.chkMsgCupomFiscal.Name = "chkMsgCupomFiscal"
        Me.chkMsgCupomFiscal.Properties.Caption = "Habilita Mensagem Cupom Fiscal"
        Me.chkMsgCupomFiscal.Size = New System.Drawing.Size(396, 19)
        Me.chkMsgCupomFiscal.TabIndex = 4
        '
        'chkMsgPreConta
        '
        Me.chkMsgPreConta.Location = New System.Drawing.Point(54, 135)
        Me.chkMsgPreConta.Name = "chkMsgPreConta"
        Me.chkMsgPreConta.Properties.Caption = "Habilita Mensagem Pre Conta"
        Me.chkMsgPreConta.Size = New System.Drawing.Size(396, 19)
        Me.chkMsgPreConta.TabIndex = 0
        '
        'txtMsgCupomFiscal3
        '
        Me.txtMsgCupomFiscal3.EnterMoveNextControl = True
        Me.txtMsgCupomFiscal3.Location = New System.Drawing.Point(66, 479)
        Me.txtMsgCupomFiscal3.Name = "txtMsgCupomFiscal3"
        Me.txtMsgCupomFiscal3.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMsgCupomFiscal3.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMsgCupomFiscal3.Properties.MaxLength = 40
        Me.txtMsgCupomFiscal3.Size = New System.Drawing.Size(372, 20)
        Me.txtMsgCupomFiscal3.TabIndex = 7
        '
        'txtMsgCupomFiscal2
        '
        Me.txtMsgCupomFiscal2.EnterMoveNextControl = True
        Me.txtMsgCupomFiscal2.Location = New System.Drawing.Point(66, 439)
        Me.txtMsgCupomFiscal2.Name = "txtMsgCupomFiscal2"
        Me.txtMsgCupomFiscal2.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMsgCupomFiscal2.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMsgCupomFiscal2.Properties.MaxLength = 40
        Me.txtMsgCupomFiscal2.Size = New System.Drawing.Size(372, 20)
        Me.txtMsgCupomFiscal2.TabIndex = 6
        '
        'txtMsgCupomFiscal1
        '
        Me.txtMsgCupomFiscal1.EnterMoveNextControl = True
        Me.txtMsgCupomFiscal1.Location = New System.Drawing.Point(66, 399)
        Me.txtMsgCupomFiscal1.Name = "txtMsgCupomFiscal1"
        Me.txtMsgCupomFiscal1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMsgCupomFiscal1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMsgCupomFiscal1.Properties.MaxLength = 40
        Me.txtMsgCupomFiscal1.Size = New System.Drawing.Size(372, 20)
        Me.txtMsgCupomFiscal1.TabIndex = 5
        '
        'txtMsgPreConta3
        '
        Me.txtMsgPreConta3.EnterMoveNextControl = True
        Me.txtMsgPreConta3.Location = New System.Drawing.Point(66, 284)
        Me.txtMsgPreConta3.Name = "txtMsgPreConta3"
        Me.txtMsgPreConta3.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMsgPreConta3.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMsgPreConta3.Properties.MaxLength = 40
        Me.txtMsgPreConta3.Size = New System.Drawing.Size(372, 20)
        Me.txtMsgPreConta3.TabIndex = 3
        '
        'txtMsgPreConta2
        '
        Me.txtMsgPreConta2.EnterMoveNextControl = True
        Me.txtMsgPreConta2.Location = New System.Drawing.Point(66, 244)
        Me.txtMsgPreConta2.Name = "txtMsgPreConta2"
        Me.txtMsgPreConta2.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMsgPreConta2.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMsgPreConta2.Properties.MaxLength = 40
        Me.txtMsgPreConta2.Size = New System.Drawing.Size(372, 20)
        Me.txtMsgPreConta2.TabIndex = 2
        '
        'txtMsgPreConta1
        '
        Me.txtMsgPreConta1.EnterMoveNextControl = True
        Me.txtMsgPreConta1.Location = New System.Drawing.Point(66, 204)
        Me.txtMsgPreConta1.Name = "txtMsgPreConta1"
        Me.txtMsgPreConta1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMsgPreConta1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMsgPreConta1.Properties.MaxLength = 40
        Me.txtMsgPreConta1.Size = New System.Drawing.Size(372, 20)
        Me.txtMsgPreConta1.TabIndex = 1
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(86, 30)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(71, 28)
        Me.LabelControl3.TabIndex = 25
        Me.LabelControl3.Text = "Fiscal |"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Location = New System.Drawing.Point(161, 30)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(195, 28)
        Me.LabelControl4.TabIndex = 26
        Me.LabelControl4.Text = "Mensagens Cupons"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(816, 22)
        Me.SimpleButton1.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton1.MaximumSize = New System.Drawing.Size(40, 40)
        Me.SimpleButton1.MinimumSize = New System.Drawing.Size(150, 40)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SimpleButton1.Size = New System.Drawing.Size(150, 40)
        Me.SimpleButton1.TabIndex = 8
        Me.SimpleButton1.Text = "Salvar"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton2.Enabled = False
        Me.SimpleButton2.ImageOptions.Image = CType(resources.GetObject("SimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton2.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.SimpleButton2.Location = New System.Drawing.Point(42, 25)
        Me.SimpleButton2.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton2.MaximumSize = New System.Drawing.Size(40, 40)
        Me.SimpleButton2.MinimumSize = New System.Drawing.Size(40, 40)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SimpleButton2.Size = New System.Drawing.Size(40, 40)
        Me.SimpleButton2.TabIndex = 227
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.TabbedControlGroup1, Me.EmptySpaceItem3, Me.LayoutControlItem27, Me.LayoutControlItem23, Me.EmptySpaceItem6, Me.LayoutControlItem32, Me.SimpleSeparator1, Me.EmptySpaceItem4, Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(40, 40, 20, 40)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1008, 682)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(424, 79)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(504, 426)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 79)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(424, 426)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.TabbedControlGroup1.Text = "Mensagens"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup2.AppearanceTabPage.Header.Options.UseFont = True
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.layoutControlGrupoPreConta, Me.LayoutControlItem12, Me.layoutGrupoCupomFiscal, Me.EmptySpaceItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(400, 380)
        Me.LayoutControlGroup2.Text = "Mensagens"
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.chkMsgPreConta
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(400, 23)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'layoutControlGrupoPreConta
        '
        Me.layoutControlGrupoPreConta.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlGrupoPreConta.AppearanceGroup.Options.UseFont = True
        Me.layoutControlGrupoPreConta.Enabled = False
        Me.layoutControlGrupoPreConta.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5})
        Me.layoutControlGrupoPreConta.Location = New System.Drawing.Point(0, 23)
        Me.layoutControlGrupoPreConta.Name = "layoutControlGrupoPreConta"
        Me.layoutControlGrupoPreConta.Size = New System.Drawing.Size(400, 162)
        Me.layoutControlGrupoPreConta.Text = "Mensagem Pre Conta"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtMsgPreConta1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(376, 40)
        Me.LayoutControlItem3.Text = "Mensagem 1:"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtMsgPreConta2
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(376, 40)
        Me.LayoutControlItem4.Text = "Mensagem 2:"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtMsgPreConta3
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 80)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(376, 40)
        Me.LayoutControlItem5.Text = "Mensagem 3:"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.chkMsgCupomFiscal
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 195)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(400, 23)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'layoutGrupoCupomFiscal
        '
        Me.layoutGrupoCupomFiscal.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutGrupoCupomFiscal.AppearanceGroup.Options.UseFont = True
        Me.layoutGrupoCupomFiscal.Enabled = False
        Me.layoutGrupoCupomFiscal.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8})
        Me.layoutGrupoCupomFiscal.Location = New System.Drawing.Point(0, 218)
        Me.layoutGrupoCupomFiscal.Name = "layoutGrupoCupomFiscal"
        Me.layoutGrupoCupomFiscal.Size = New System.Drawing.Size(400, 162)
        Me.layoutGrupoCupomFiscal.Text = "Mensagem Cupom Fiscal"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtMsgCupomFiscal1
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(376, 40)
        Me.LayoutControlItem6.Text = "Mensagem 1:"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtMsgCupomFiscal2
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(376, 40)
        Me.LayoutControlItem7.Text = "Mensagem 2:"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtMsgCupomFiscal3
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 80)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(376, 40)
        Me.LayoutControlItem8.Text = "Mensagem 3:"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(64, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 185)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(400, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(400, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(400, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 505)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(928, 117)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.LabelControl3
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(44, 0)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(75, 53)
        Me.LayoutControlItem27.Text = "LayoutControlItem7"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.LabelControl4
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(119, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(199, 53)
        Me.LayoutControlItem23.Text = "LayoutControlItem6"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(318, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(456, 53)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.SimpleButton1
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
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 53)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(928, 2)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 55)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 24)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(928, 24)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.SimpleButton2
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(44, 53)
        Me.LayoutControlItem1.Text = "LayoutControlItem8"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'frm_fiscal_mensagens
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 682)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_fiscal_mensagens"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.chkMsgCupomFiscal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMsgPreConta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMsgCupomFiscal3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMsgCupomFiscal2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMsgCupomFiscal1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMsgPreConta3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMsgPreConta2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMsgPreConta1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGrupoPreConta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutGrupoCupomFiscal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtMsgCupomFiscal3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMsgCupomFiscal2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMsgCupomFiscal1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMsgPreConta3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMsgPreConta2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMsgPreConta1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents layoutGrupoCupomFiscal As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlGrupoPreConta As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkMsgCupomFiscal As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMsgPreConta As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
End Class
