<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_bloqueio_produto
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
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcCabecalho = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New GwFormControles.GwBotaoMenuFechar()
        Me.txtTitulo = New GwFormControles.GwTituloSuperiorBranco()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnProcura = New GwContoles.GwBotoesRodape()
        Me.btnGravar = New GwContoles.GwBotoesRodape()
        Me.btnNovo = New GwContoles.GwBotoesRodape()
        Me.lcGrupoRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.pnTeclado = New DevExpress.XtraEditors.PanelControl()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.txtMotivo = New DevExpress.XtraEditors.TextEdit()
        Me.lblDescricao = New DevExpress.XtraEditors.LabelControl()
        Me.lcGrupoBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTeclado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGridProdutos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcCabecalho.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcRodape.SuspendLayout()
        CType(Me.lcGrupoRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMotivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrupoBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGridProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcCabecalho
        '
        Me.lcCabecalho.AllowCustomization = False
        Me.lcCabecalho.Controls.Add(Me.btnFechar)
        Me.lcCabecalho.Controls.Add(Me.txtTitulo)
        Me.lcCabecalho.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcCabecalho.Location = New System.Drawing.Point(0, 0)
        Me.lcCabecalho.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcCabecalho.Name = "lcCabecalho"
        Me.lcCabecalho.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1055, 0, 650, 400))
        Me.lcCabecalho.OptionsFocus.EnableAutoTabOrder = False
        Me.lcCabecalho.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcCabecalho.Root = Me.LayoutControlGroup1
        Me.lcCabecalho.Size = New System.Drawing.Size(1008, 80)
        Me.lcCabecalho.TabIndex = 0
        Me.lcCabecalho.Text = "LayoutControl1"
        '
        'btnFechar
        '
        Me.btnFechar.Location = New System.Drawing.Point(938, 0)
        Me.btnFechar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFechar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnFechar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(70, 80)
        Me.btnFechar.TabIndex = 5
        '
        'txtTitulo
        '
        Me.txtTitulo.BackColor = System.Drawing.Color.White
        Me.txtTitulo.Location = New System.Drawing.Point(2, 2)
        Me.txtTitulo.Name = "txtTitulo"
        Me.txtTitulo.Size = New System.Drawing.Size(934, 76)
        Me.txtTitulo.TabIndex = 4
        Me.txtTitulo.Tag = "  Título"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTitulo, Me.lciBtnFechar})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1008, 80)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciTitulo
        '
        Me.lciTitulo.Control = Me.txtTitulo
        Me.lciTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciTitulo.MinSize = New System.Drawing.Size(204, 24)
        Me.lciTitulo.Name = "lciTitulo"
        Me.lciTitulo.Size = New System.Drawing.Size(938, 80)
        Me.lciTitulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTitulo.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.Location = New System.Drawing.Point(938, 0)
        Me.lciBtnFechar.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'lcRodape
        '
        Me.lcRodape.AllowCustomization = False
        Me.lcRodape.Controls.Add(Me.btnProcura)
        Me.lcRodape.Controls.Add(Me.btnGravar)
        Me.lcRodape.Controls.Add(Me.btnNovo)
        Me.lcRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcRodape.Location = New System.Drawing.Point(0, 649)
        Me.lcRodape.Margin = New System.Windows.Forms.Padding(0)
        Me.lcRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcRodape.Name = "lcRodape"
        Me.lcRodape.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1055, 437, 650, 400))
        Me.lcRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcRodape.Root = Me.lcGrupoRodape
        Me.lcRodape.Size = New System.Drawing.Size(1008, 80)
        Me.lcRodape.TabIndex = 1
        Me.lcRodape.Text = "LayoutControl1"
        '
        'btnProcura
        '
        Me.btnProcura.AllowFocus = False
        Me.btnProcura.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnProcura.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnProcura.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnProcura.Appearance.Options.UseBackColor = True
        Me.btnProcura.Appearance.Options.UseFont = True
        Me.btnProcura.Appearance.Options.UseForeColor = True
        Me.btnProcura.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnProcura.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnProcura.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.procuraPadrao32x32
        Me.btnProcura.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnProcura.ImageOptions.ImageToTextIndent = 7
        Me.btnProcura.Location = New System.Drawing.Point(540, 0)
        Me.btnProcura.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnProcura.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnProcura.Name = "btnProcura"
        Me.btnProcura.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnProcura.Size = New System.Drawing.Size(70, 80)
        Me.btnProcura.TabIndex = 6
        Me.btnProcura.Text = "Procura" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        '
        'btnGravar
        '
        Me.btnGravar.AllowFocus = False
        Me.btnGravar.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnGravar.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnGravar.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnGravar.Appearance.Options.UseBackColor = True
        Me.btnGravar.Appearance.Options.UseFont = True
        Me.btnGravar.Appearance.Options.UseForeColor = True
        Me.btnGravar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnGravar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGravar.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.AdicionarPadrao32x32
        Me.btnGravar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnGravar.ImageOptions.ImageToTextIndent = 7
        Me.btnGravar.Location = New System.Drawing.Point(470, 0)
        Me.btnGravar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnGravar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnGravar.Size = New System.Drawing.Size(70, 80)
        Me.btnGravar.TabIndex = 5
        Me.btnGravar.Text = "Salvar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        '
        'btnNovo
        '
        Me.btnNovo.AllowFocus = False
        Me.btnNovo.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnNovo.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnNovo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnNovo.Appearance.Options.UseBackColor = True
        Me.btnNovo.Appearance.Options.UseFont = True
        Me.btnNovo.Appearance.Options.UseForeColor = True
        Me.btnNovo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnNovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNovo.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.novoPadrao32x32
        Me.btnNovo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnNovo.ImageOptions.ImageToTextIndent = 7
        Me.btnNovo.Location = New System.Drawing.Point(400, 0)
        Me.btnNovo.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnNovo.Size = New System.Drawing.Size(70, 80)
        Me.btnNovo.TabIndex = 4
        Me.btnNovo.Text = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        '
        'lcGrupoRodape
        '
        Me.lcGrupoRodape.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcGrupoRodape.AppearanceGroup.Options.UseBackColor = True
        Me.lcGrupoRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrupoRodape.GroupBordersVisible = False
        Me.lcGrupoRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem2, Me.LayoutControlItem3})
        Me.lcGrupoRodape.Name = "Root"
        Me.lcGrupoRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcGrupoRodape.Size = New System.Drawing.Size(1008, 80)
        Me.lcGrupoRodape.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnNovo
        Me.LayoutControlItem1.Location = New System.Drawing.Point(400, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(400, 80)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(610, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(398, 80)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnGravar
        Me.LayoutControlItem2.Location = New System.Drawing.Point(470, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnProcura
        Me.LayoutControlItem3.Location = New System.Drawing.Point(540, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.txtCodigo)
        Me.lcBase.Controls.Add(Me.grdControlProdutos)
        Me.lcBase.Controls.Add(Me.pnTeclado)
        Me.lcBase.Controls.Add(Me.lblStatus)
        Me.lcBase.Controls.Add(Me.txtMotivo)
        Me.lcBase.Controls.Add(Me.lblDescricao)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1055, 357, 650, 400))
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrupoBase
        Me.lcBase.Size = New System.Drawing.Size(1008, 569)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'txtCodigo
        '
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(12, 34)
        Me.txtCodigo.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtCodigo.MinimumSize = New System.Drawing.Size(0, 50)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Properties.Appearance.Options.UseFont = True
        Me.txtCodigo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodigo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCodigo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigo.Size = New System.Drawing.Size(80, 50)
        Me.txtCodigo.TabIndex = 0
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(12, 325)
        Me.grdControlProdutos.MainView = Me.grdViewProdutos
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(984, 232)
        Me.grdControlProdutos.TabIndex = 9
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutos})
        '
        'grdViewProdutos
        '
        Me.grdViewProdutos.GridControl = Me.grdControlProdutos
        Me.grdViewProdutos.Name = "grdViewProdutos"
        '
        'pnTeclado
        '
        Me.pnTeclado.Location = New System.Drawing.Point(102, 99)
        Me.pnTeclado.Name = "pnTeclado"
        Me.pnTeclado.Size = New System.Drawing.Size(804, 222)
        Me.pnTeclado.TabIndex = 8
        '
        'lblStatus
        '
        Me.lblStatus.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Appearance.Options.UseFont = True
        Me.lblStatus.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblStatus.Location = New System.Drawing.Point(804, 34)
        Me.lblStatus.MaximumSize = New System.Drawing.Size(0, 50)
        Me.lblStatus.MinimumSize = New System.Drawing.Size(0, 50)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(192, 50)
        Me.lblStatus.TabIndex = 7
        '
        'txtMotivo
        '
        Me.txtMotivo.Location = New System.Drawing.Point(450, 34)
        Me.txtMotivo.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtMotivo.MinimumSize = New System.Drawing.Size(0, 50)
        Me.txtMotivo.Name = "txtMotivo"
        Me.txtMotivo.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotivo.Properties.Appearance.Options.UseFont = True
        Me.txtMotivo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMotivo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMotivo.Size = New System.Drawing.Size(350, 50)
        Me.txtMotivo.TabIndex = 1
        '
        'lblDescricao
        '
        Me.lblDescricao.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricao.Appearance.Options.UseFont = True
        Me.lblDescricao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblDescricao.Location = New System.Drawing.Point(96, 34)
        Me.lblDescricao.MaximumSize = New System.Drawing.Size(0, 50)
        Me.lblDescricao.MinimumSize = New System.Drawing.Size(0, 50)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Size = New System.Drawing.Size(350, 50)
        Me.lblDescricao.TabIndex = 5
        '
        'lcGrupoBase
        '
        Me.lcGrupoBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrupoBase.GroupBordersVisible = False
        Me.lcGrupoBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.lciTeclado, Me.lciGridProdutos, Me.LayoutControlItem7})
        Me.lcGrupoBase.Name = "Root"
        Me.lcGrupoBase.Size = New System.Drawing.Size(1008, 569)
        Me.lcGrupoBase.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem4.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem4.Control = Me.lblDescricao
        Me.LayoutControlItem4.Location = New System.Drawing.Point(84, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(354, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(354, 17)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(354, 87)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Descrição"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(70, 19)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem5.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem5.Control = Me.txtMotivo
        Me.LayoutControlItem5.Location = New System.Drawing.Point(438, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(354, 0)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(354, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(354, 87)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Motivo"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(70, 19)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem6.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem6.Control = Me.lblStatus
        Me.LayoutControlItem6.Location = New System.Drawing.Point(792, 0)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(196, 87)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Status"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(70, 19)
        '
        'lciTeclado
        '
        Me.lciTeclado.Control = Me.pnTeclado
        Me.lciTeclado.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciTeclado.Location = New System.Drawing.Point(0, 87)
        Me.lciTeclado.MaxSize = New System.Drawing.Size(808, 226)
        Me.lciTeclado.MinSize = New System.Drawing.Size(808, 226)
        Me.lciTeclado.Name = "lciTeclado"
        Me.lciTeclado.Size = New System.Drawing.Size(988, 226)
        Me.lciTeclado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTeclado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTeclado.TextVisible = False
        '
        'lciGridProdutos
        '
        Me.lciGridProdutos.Control = Me.grdControlProdutos
        Me.lciGridProdutos.Location = New System.Drawing.Point(0, 313)
        Me.lciGridProdutos.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGridProdutos.Name = "lciGridProdutos"
        Me.lciGridProdutos.Size = New System.Drawing.Size(988, 236)
        Me.lciGridProdutos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGridProdutos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGridProdutos.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem7.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem7.Control = Me.txtCodigo
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(84, 87)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(84, 87)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(84, 87)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Código"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(70, 19)
        '
        'frm_bloqueio_produto
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcRodape)
        Me.Controls.Add(Me.lcCabecalho)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_bloqueio_produto"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bloqueio / Desbloqueio de Produto"
        CType(Me.lcCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcCabecalho.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcRodape.ResumeLayout(False)
        CType(Me.lcGrupoRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMotivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrupoBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGridProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcCabecalho As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrupoRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrupoBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtTitulo As GwFormControles.GwTituloSuperiorBranco
    Friend WithEvents lciTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFechar As GwFormControles.GwBotaoMenuFechar
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnNovo As GwContoles.GwBotoesRodape
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnGravar As GwContoles.GwBotoesRodape
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblDescricao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMotivo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlProdutos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents pnTeclado As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lciTeclado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGridProdutos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtCodigo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnProcura As GwContoles.GwBotoesRodape
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
End Class
