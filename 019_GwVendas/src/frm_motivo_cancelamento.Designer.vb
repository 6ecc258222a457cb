<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_motivo_cancelamento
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
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.pcTeclado = New DevExpress.XtraEditors.PanelControl()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTeclado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciProdutos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBaseTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.pcMotivo = New DevExpress.XtraEditors.PanelControl()
        Me.txtMotivo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnFechar = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTitulo = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPainelMotivo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnGravar = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnGravar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnTrocarUsuario = New GwContoles.GwBotoesRodape()
        Me.lciTrocarUsuario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseTitulo.SuspendLayout()
        CType(Me.pcMotivo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcMotivo.SuspendLayout()
        CType(Me.txtMotivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPainelMotivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnGravar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTrocarUsuario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.grdControlProdutos)
        Me.lcBase.Controls.Add(Me.pcTeclado)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(912, 386, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(824, 608)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(2, 224)
        Me.grdControlProdutos.MainView = Me.grdViewProdutos
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(820, 382)
        Me.grdControlProdutos.TabIndex = 6
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutos})
        '
        'grdViewProdutos
        '
        Me.grdViewProdutos.GridControl = Me.grdControlProdutos
        Me.grdViewProdutos.Name = "grdViewProdutos"
        '
        'pcTeclado
        '
        Me.pcTeclado.Location = New System.Drawing.Point(10, 0)
        Me.pcTeclado.Margin = New System.Windows.Forms.Padding(0)
        Me.pcTeclado.MaximumSize = New System.Drawing.Size(804, 222)
        Me.pcTeclado.MinimumSize = New System.Drawing.Size(804, 222)
        Me.pcTeclado.Name = "pcTeclado"
        Me.pcTeclado.Size = New System.Drawing.Size(804, 222)
        Me.pcTeclado.TabIndex = 5
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTeclado, Me.lciProdutos})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgBase.Size = New System.Drawing.Size(824, 608)
        Me.lcgBase.TextVisible = False
        '
        'lciTeclado
        '
        Me.lciTeclado.Control = Me.pcTeclado
        Me.lciTeclado.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciTeclado.Location = New System.Drawing.Point(0, 0)
        Me.lciTeclado.MaxSize = New System.Drawing.Size(804, 222)
        Me.lciTeclado.MinSize = New System.Drawing.Size(804, 222)
        Me.lciTeclado.Name = "lciTeclado"
        Me.lciTeclado.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciTeclado.Size = New System.Drawing.Size(824, 222)
        Me.lciTeclado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTeclado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTeclado.TextVisible = False
        '
        'lciProdutos
        '
        Me.lciProdutos.Control = Me.grdControlProdutos
        Me.lciProdutos.Location = New System.Drawing.Point(0, 222)
        Me.lciProdutos.MinSize = New System.Drawing.Size(104, 24)
        Me.lciProdutos.Name = "lciProdutos"
        Me.lciProdutos.Size = New System.Drawing.Size(824, 386)
        Me.lciProdutos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciProdutos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciProdutos.TextVisible = False
        '
        'lcBaseTitulo
        '
        Me.lcBaseTitulo.AllowCustomization = False
        Me.lcBaseTitulo.BackColor = System.Drawing.Color.White
        Me.lcBaseTitulo.Controls.Add(Me.pcMotivo)
        Me.lcBaseTitulo.Controls.Add(Me.btnFechar)
        Me.lcBaseTitulo.Controls.Add(Me.lblTitulo)
        Me.lcBaseTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseTitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseTitulo.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseTitulo.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseTitulo.Name = "lcBaseTitulo"
        Me.lcBaseTitulo.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(891, 0, 650, 400)
        Me.lcBaseTitulo.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseTitulo.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseTitulo.Root = Me.LayoutControlGroup1
        Me.lcBaseTitulo.Size = New System.Drawing.Size(824, 80)
        Me.lcBaseTitulo.TabIndex = 3
        Me.lcBaseTitulo.Text = "LayoutControl1"
        '
        'pcMotivo
        '
        Me.pcMotivo.Appearance.BackColor = System.Drawing.Color.White
        Me.pcMotivo.Appearance.Image = Global.GwVendas.My.Resources.Resources.fundo_obs
        Me.pcMotivo.Appearance.Options.UseBackColor = True
        Me.pcMotivo.Appearance.Options.UseImage = True
        Me.pcMotivo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcMotivo.Controls.Add(Me.txtMotivo)
        Me.pcMotivo.Location = New System.Drawing.Point(365, 20)
        Me.pcMotivo.Margin = New System.Windows.Forms.Padding(0)
        Me.pcMotivo.MaximumSize = New System.Drawing.Size(0, 45)
        Me.pcMotivo.MinimumSize = New System.Drawing.Size(0, 45)
        Me.pcMotivo.Name = "pcMotivo"
        Me.pcMotivo.Size = New System.Drawing.Size(375, 45)
        Me.pcMotivo.TabIndex = 6
        '
        'txtMotivo
        '
        Me.txtMotivo.Location = New System.Drawing.Point(20, 9)
        Me.txtMotivo.Name = "txtMotivo"
        Me.txtMotivo.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtMotivo.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotivo.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.txtMotivo.Properties.Appearance.Options.UseBackColor = True
        Me.txtMotivo.Properties.Appearance.Options.UseFont = True
        Me.txtMotivo.Properties.Appearance.Options.UseForeColor = True
        Me.txtMotivo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMotivo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtMotivo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtMotivo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtMotivo.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.txtMotivo.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtMotivo.Size = New System.Drawing.Size(336, 28)
        Me.txtMotivo.TabIndex = 4
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFechar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFechar.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.fecharForm40x40
        Me.btnFechar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnFechar.Location = New System.Drawing.Point(764, 0)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnFechar.Size = New System.Drawing.Size(60, 80)
        Me.btnFechar.TabIndex = 5
        '
        'lblTitulo
        '
        Me.lblTitulo.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblTitulo.Appearance.Options.UseFont = True
        Me.lblTitulo.Appearance.Options.UseForeColor = True
        Me.lblTitulo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblTitulo.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTitulo.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.TituloDesconto
        Me.lblTitulo.Location = New System.Drawing.Point(-2, 0)
        Me.lblTitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(367, 80)
        Me.lblTitulo.TabIndex = 4
        Me.lblTitulo.Text = "   Informe o Motivo"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTitulo, Me.lciBtnFechar, Me.lciPainelMotivo, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(824, 80)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciTitulo
        '
        Me.lciTitulo.Control = Me.lblTitulo
        Me.lciTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciTitulo.MinSize = New System.Drawing.Size(70, 17)
        Me.lciTitulo.Name = "lciTitulo"
        Me.lciTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(-2, 0, 0, 0)
        Me.lciTitulo.Size = New System.Drawing.Size(365, 80)
        Me.lciTitulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTitulo.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.lciBtnFechar.Location = New System.Drawing.Point(764, 0)
        Me.lciBtnFechar.MaxSize = New System.Drawing.Size(60, 80)
        Me.lciBtnFechar.MinSize = New System.Drawing.Size(60, 80)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(60, 80)
        Me.lciBtnFechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'lciPainelMotivo
        '
        Me.lciPainelMotivo.Control = Me.pcMotivo
        Me.lciPainelMotivo.Location = New System.Drawing.Point(365, 0)
        Me.lciPainelMotivo.MaxSize = New System.Drawing.Size(375, 80)
        Me.lciPainelMotivo.MinSize = New System.Drawing.Size(375, 80)
        Me.lciPainelMotivo.Name = "lciPainelMotivo"
        Me.lciPainelMotivo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 20, 0)
        Me.lciPainelMotivo.Size = New System.Drawing.Size(375, 80)
        Me.lciPainelMotivo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPainelMotivo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPainelMotivo.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(740, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(24, 80)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcBaseRodape.Controls.Add(Me.btnTrocarUsuario)
        Me.lcBaseRodape.Controls.Add(Me.btnGravar)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 688)
        Me.lcBaseRodape.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(891, 294, 650, 400)
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.LayoutControlGroup2
        Me.lcBaseRodape.Size = New System.Drawing.Size(824, 80)
        Me.lcBaseRodape.TabIndex = 4
        Me.lcBaseRodape.Text = "LayoutControl1"
        '
        'btnGravar
        '
        Me.btnGravar.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGravar.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnGravar.Appearance.Options.UseFont = True
        Me.btnGravar.Appearance.Options.UseForeColor = True
        Me.btnGravar.AutoWidthInLayoutControl = True
        Me.btnGravar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnGravar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGravar.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.finalizaPadrao32x32
        Me.btnGravar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnGravar.ImageOptions.ImageToTextIndent = 7
        Me.btnGravar.Location = New System.Drawing.Point(304, 0)
        Me.btnGravar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGravar.MaximumSize = New System.Drawing.Size(80, 76)
        Me.btnGravar.MinimumSize = New System.Drawing.Size(80, 76)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnGravar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnGravar.Size = New System.Drawing.Size(80, 76)
        Me.btnGravar.TabIndex = 4
        Me.btnGravar.Text = "Gravar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.EmptySpaceItem2, Me.lciBtnGravar, Me.lciTrocarUsuario})
        Me.LayoutControlGroup2.Name = "Root"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(824, 80)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'lciBtnGravar
        '
        Me.lciBtnGravar.Control = Me.btnGravar
        Me.lciBtnGravar.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciBtnGravar.Location = New System.Drawing.Point(304, 0)
        Me.lciBtnGravar.MaxSize = New System.Drawing.Size(80, 80)
        Me.lciBtnGravar.MinSize = New System.Drawing.Size(80, 80)
        Me.lciBtnGravar.Name = "lciBtnGravar"
        Me.lciBtnGravar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnGravar.Size = New System.Drawing.Size(80, 80)
        Me.lciBtnGravar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnGravar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnGravar.TextVisible = False
        '
        'btnTrocarUsuario
        '
        Me.btnTrocarUsuario.AllowFocus = False
        Me.btnTrocarUsuario.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnTrocarUsuario.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnTrocarUsuario.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnTrocarUsuario.Appearance.Options.UseBackColor = True
        Me.btnTrocarUsuario.Appearance.Options.UseFont = True
        Me.btnTrocarUsuario.Appearance.Options.UseForeColor = True
        Me.btnTrocarUsuario.AutoWidthInLayoutControl = True
        Me.btnTrocarUsuario.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnTrocarUsuario.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTrocarUsuario.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.AgruparPadrao32x32
        Me.btnTrocarUsuario.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnTrocarUsuario.ImageOptions.ImageToTextIndent = 7
        Me.btnTrocarUsuario.Location = New System.Drawing.Point(386, 2)
        Me.btnTrocarUsuario.MaximumSize = New System.Drawing.Size(80, 76)
        Me.btnTrocarUsuario.MinimumSize = New System.Drawing.Size(80, 76)
        Me.btnTrocarUsuario.Name = "btnTrocarUsuario"
        Me.btnTrocarUsuario.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnTrocarUsuario.Size = New System.Drawing.Size(80, 76)
        Me.btnTrocarUsuario.TabIndex = 5
        Me.btnTrocarUsuario.Text = "Trocar Usuário" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lciTrocarUsuario
        '
        Me.lciTrocarUsuario.Control = Me.btnTrocarUsuario
        Me.lciTrocarUsuario.CustomizationFormText = "lciTrocarUsuario"
        Me.lciTrocarUsuario.Location = New System.Drawing.Point(384, 0)
        Me.lciTrocarUsuario.MaxSize = New System.Drawing.Size(80, 80)
        Me.lciTrocarUsuario.MinSize = New System.Drawing.Size(80, 80)
        Me.lciTrocarUsuario.Name = "lciTrocarUsuario"
        Me.lciTrocarUsuario.Size = New System.Drawing.Size(80, 80)
        Me.lciTrocarUsuario.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTrocarUsuario.Text = "lciTrocarUsuario"
        Me.lciTrocarUsuario.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciTrocarUsuario.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTrocarUsuario.TextToControlDistance = 0
        Me.lciTrocarUsuario.TextVisible = False
        Me.lciTrocarUsuario.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(464, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(360, 80)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(304, 80)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'frm_motivo_cancelamento
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(824, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.Controls.Add(Me.lcBaseTitulo)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_motivo_cancelamento"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Motivo"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseTitulo.ResumeLayout(False)
        CType(Me.pcMotivo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcMotivo.ResumeLayout(False)
        CType(Me.txtMotivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPainelMotivo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnGravar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTrocarUsuario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents pcTeclado As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lciTeclado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBaseTitulo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblTitulo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFechar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnGravar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnGravar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcMotivo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lciPainelMotivo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grdControlProdutos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lciProdutos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtMotivo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnTrocarUsuario As GwContoles.GwBotoesRodape
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciTrocarUsuario As DevExpress.XtraLayout.LayoutControlItem
End Class
