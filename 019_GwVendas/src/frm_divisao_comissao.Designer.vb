<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_divisao_comissao
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.txtFechar = New GwBotaoMenuFechar()
        Me.txtTitulo = New GwTituloSuperiorBranco()
        Me.lcgTitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnGravar = New GwBotaoMenuPreto()
        Me.btnNovo = New GwBotaoMenuPreto()
        Me.lcgRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciNovo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGravar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.lblTotalPendente = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalLancado = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalPedido = New DevExpress.XtraEditors.LabelControl()
        Me.lblNumeroPedido = New DevExpress.XtraEditors.LabelControl()
        Me.grdControlAtendente = New DevExpress.XtraGrid.GridControl()
        Me.grdViewAtendente = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtValor = New DevExpress.XtraEditors.TextEdit()
        Me.lblNomeAtendente = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlPedidos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPedidos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.optSetor = New DevExpress.XtraEditors.RadioGroup()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciSetorValores = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPedidos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCodigoAtendente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNomeAtendente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciValor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNumeroPedido = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTotalPedido = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTotalLancado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciRestante = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcTitulo.SuspendLayout()
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcRodape.SuspendLayout()
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNovo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGravar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlAtendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewAtendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSetor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSetorValores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCodigoAtendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNomeAtendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciValor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNumeroPedido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTotalPedido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTotalLancado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRestante, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcTitulo
        '
        Me.lcTitulo.AllowCustomization = False
        Me.lcTitulo.Controls.Add(Me.txtFechar)
        Me.lcTitulo.Controls.Add(Me.txtTitulo)
        Me.lcTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lcTitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.lcTitulo.MaximumSize = New System.Drawing.Size(0, 84)
        Me.lcTitulo.MinimumSize = New System.Drawing.Size(0, 84)
        Me.lcTitulo.Name = "lcTitulo"
        Me.lcTitulo.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1071, 0, 650, 400)
        Me.lcTitulo.OptionsFocus.EnableAutoTabOrder = False
        Me.lcTitulo.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcTitulo.Root = Me.lcgTitulo
        Me.lcTitulo.Size = New System.Drawing.Size(1024, 84)
        Me.lcTitulo.TabIndex = 0
        Me.lcTitulo.Text = "LayoutControl1"
        '
        'txtFechar
        '
        Me.txtFechar.Location = New System.Drawing.Point(954, 0)
        Me.txtFechar.Margin = New System.Windows.Forms.Padding(0)
        Me.txtFechar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.txtFechar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.txtFechar.Name = "txtFechar"
        Me.txtFechar.Size = New System.Drawing.Size(70, 80)
        Me.txtFechar.TabIndex = 5
        '
        'txtTitulo
        '
        Me.txtTitulo.BackColor = System.Drawing.Color.White
        Me.txtTitulo.Location = New System.Drawing.Point(2, 2)
        Me.txtTitulo.Name = "txtTitulo"
        Me.txtTitulo.Size = New System.Drawing.Size(950, 80)
        Me.txtTitulo.TabIndex = 4
        Me.txtTitulo.Tag = "  Título"
        '
        'lcgTitulo
        '
        Me.lcgTitulo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgTitulo.GroupBordersVisible = False
        Me.lcgTitulo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.lcgTitulo.Name = "Root"
        Me.lcgTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgTitulo.Size = New System.Drawing.Size(1024, 84)
        Me.lcgTitulo.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtTitulo
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(204, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(954, 84)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtFechar
        Me.LayoutControlItem2.Location = New System.Drawing.Point(954, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(70, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(70, 84)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(70, 84)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'lcRodape
        '
        Me.lcRodape.AllowCustomization = False
        Me.lcRodape.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.lcRodape.Controls.Add(Me.btnGravar)
        Me.lcRodape.Controls.Add(Me.btnNovo)
        Me.lcRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcRodape.Location = New System.Drawing.Point(0, 688)
        Me.lcRodape.Margin = New System.Windows.Forms.Padding(0)
        Me.lcRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcRodape.Name = "lcRodape"
        Me.lcRodape.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1071, 476, 650, 400)
        Me.lcRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcRodape.Root = Me.lcgRodape
        Me.lcRodape.Size = New System.Drawing.Size(1024, 80)
        Me.lcRodape.TabIndex = 1
        Me.lcRodape.Text = "LayoutControl1"
        '
        'btnGravar
        '
        Me.btnGravar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnGravar.Location = New System.Drawing.Point(503, 0)
        Me.btnGravar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.Size = New System.Drawing.Size(70, 80)
        Me.btnGravar.TabIndex = 5
        '
        'btnNovo
        '
        Me.btnNovo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNovo.Location = New System.Drawing.Point(433, 0)
        Me.btnNovo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.Size = New System.Drawing.Size(70, 80)
        Me.btnNovo.TabIndex = 4
        '
        'lcgRodape
        '
        Me.lcgRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgRodape.GroupBordersVisible = False
        Me.lcgRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.lciNovo, Me.lciGravar})
        Me.lcgRodape.Name = "Root"
        Me.lcgRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgRodape.Size = New System.Drawing.Size(1024, 80)
        Me.lcgRodape.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(573, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(451, 80)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(1, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(433, 80)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciNovo
        '
        Me.lciNovo.Control = Me.btnNovo
        Me.lciNovo.Location = New System.Drawing.Point(433, 0)
        Me.lciNovo.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciNovo.MinSize = New System.Drawing.Size(70, 80)
        Me.lciNovo.Name = "lciNovo"
        Me.lciNovo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciNovo.Size = New System.Drawing.Size(70, 80)
        Me.lciNovo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNovo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciNovo.TextVisible = False
        '
        'lciGravar
        '
        Me.lciGravar.Control = Me.btnGravar
        Me.lciGravar.Location = New System.Drawing.Point(503, 0)
        Me.lciGravar.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciGravar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciGravar.Name = "lciGravar"
        Me.lciGravar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciGravar.Size = New System.Drawing.Size(70, 80)
        Me.lciGravar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGravar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGravar.TextVisible = False
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.lblTotalPendente)
        Me.lcBase.Controls.Add(Me.lblTotalLancado)
        Me.lcBase.Controls.Add(Me.lblTotalPedido)
        Me.lcBase.Controls.Add(Me.lblNumeroPedido)
        Me.lcBase.Controls.Add(Me.grdControlAtendente)
        Me.lcBase.Controls.Add(Me.txtValor)
        Me.lcBase.Controls.Add(Me.lblNomeAtendente)
        Me.lcBase.Controls.Add(Me.txtCodigo)
        Me.lcBase.Controls.Add(Me.grdControlPedidos)
        Me.lcBase.Controls.Add(Me.optSetor)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 84)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1071, 396, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1024, 604)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'lblTotalPendente
        '
        Me.lblTotalPendente.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPendente.Appearance.Options.UseFont = True
        Me.lblTotalPendente.Appearance.Options.UseTextOptions = True
        Me.lblTotalPendente.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotalPendente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblTotalPendente.Location = New System.Drawing.Point(862, 528)
        Me.lblTotalPendente.Name = "lblTotalPendente"
        Me.lblTotalPendente.Size = New System.Drawing.Size(150, 64)
        Me.lblTotalPendente.TabIndex = 13
        Me.lblTotalPendente.Text = "0,00"
        '
        'lblTotalLancado
        '
        Me.lblTotalLancado.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalLancado.Appearance.Options.UseFont = True
        Me.lblTotalLancado.Appearance.Options.UseTextOptions = True
        Me.lblTotalLancado.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotalLancado.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblTotalLancado.Location = New System.Drawing.Point(862, 488)
        Me.lblTotalLancado.Name = "lblTotalLancado"
        Me.lblTotalLancado.Size = New System.Drawing.Size(150, 20)
        Me.lblTotalLancado.TabIndex = 12
        Me.lblTotalLancado.Text = "0,00"
        '
        'lblTotalPedido
        '
        Me.lblTotalPedido.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPedido.Appearance.Options.UseFont = True
        Me.lblTotalPedido.Appearance.Options.UseTextOptions = True
        Me.lblTotalPedido.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotalPedido.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblTotalPedido.Location = New System.Drawing.Point(862, 448)
        Me.lblTotalPedido.Name = "lblTotalPedido"
        Me.lblTotalPedido.Size = New System.Drawing.Size(150, 20)
        Me.lblTotalPedido.TabIndex = 11
        Me.lblTotalPedido.Text = "0,00"
        '
        'lblNumeroPedido
        '
        Me.lblNumeroPedido.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroPedido.Appearance.Options.UseFont = True
        Me.lblNumeroPedido.Appearance.Options.UseTextOptions = True
        Me.lblNumeroPedido.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblNumeroPedido.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblNumeroPedido.Location = New System.Drawing.Point(862, 408)
        Me.lblNumeroPedido.Name = "lblNumeroPedido"
        Me.lblNumeroPedido.Size = New System.Drawing.Size(150, 20)
        Me.lblNumeroPedido.TabIndex = 10
        '
        'grdControlAtendente
        '
        Me.grdControlAtendente.Location = New System.Drawing.Point(12, 392)
        Me.grdControlAtendente.MainView = Me.grdViewAtendente
        Me.grdControlAtendente.Name = "grdControlAtendente"
        Me.grdControlAtendente.Size = New System.Drawing.Size(846, 200)
        Me.grdControlAtendente.TabIndex = 9
        Me.grdControlAtendente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewAtendente})
        '
        'grdViewAtendente
        '
        Me.grdViewAtendente.GridControl = Me.grdControlAtendente
        Me.grdViewAtendente.Name = "grdViewAtendente"
        '
        'txtValor
        '
        Me.txtValor.Location = New System.Drawing.Point(862, 363)
        Me.txtValor.Name = "txtValor"
        Me.txtValor.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor.Properties.Appearance.Options.UseFont = True
        Me.txtValor.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValor.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValor.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValor.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValor.Size = New System.Drawing.Size(150, 22)
        Me.txtValor.TabIndex = 8
        '
        'lblNomeAtendente
        '
        Me.lblNomeAtendente.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeAtendente.Appearance.Options.UseFont = True
        Me.lblNomeAtendente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblNomeAtendente.Location = New System.Drawing.Point(116, 363)
        Me.lblNomeAtendente.Name = "lblNomeAtendente"
        Me.lblNomeAtendente.Size = New System.Drawing.Size(742, 25)
        Me.lblNomeAtendente.TabIndex = 7
        '
        'txtCodigo
        '
        Me.txtCodigo.Location = New System.Drawing.Point(12, 363)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Properties.Appearance.Options.UseFont = True
        Me.txtCodigo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigo.Size = New System.Drawing.Size(100, 22)
        Me.txtCodigo.TabIndex = 6
        '
        'grdControlPedidos
        '
        Me.grdControlPedidos.Location = New System.Drawing.Point(12, 66)
        Me.grdControlPedidos.MainView = Me.grdViewPedidos
        Me.grdControlPedidos.Name = "grdControlPedidos"
        Me.grdControlPedidos.Size = New System.Drawing.Size(1000, 277)
        Me.grdControlPedidos.TabIndex = 5
        Me.grdControlPedidos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPedidos})
        '
        'grdViewPedidos
        '
        Me.grdViewPedidos.GridControl = Me.grdControlPedidos
        Me.grdViewPedidos.Name = "grdViewPedidos"
        '
        'optSetor
        '
        Me.optSetor.Location = New System.Drawing.Point(12, 12)
        Me.optSetor.Name = "optSetor"
        Me.optSetor.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSetor.Properties.Appearance.Options.UseFont = True
        Me.optSetor.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "COMISSÃO"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "REPIQUE")})
        Me.optSetor.Size = New System.Drawing.Size(300, 50)
        Me.optSetor.TabIndex = 4
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciSetorValores, Me.lciPedidos, Me.lciCodigoAtendente, Me.lciNomeAtendente, Me.lciValor, Me.LayoutControlItem7, Me.lciNumeroPedido, Me.lciTotalPedido, Me.lciTotalLancado, Me.lciRestante})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(1024, 604)
        Me.lcgBase.TextVisible = False
        '
        'lciSetorValores
        '
        Me.lciSetorValores.Control = Me.optSetor
        Me.lciSetorValores.Location = New System.Drawing.Point(0, 0)
        Me.lciSetorValores.MaxSize = New System.Drawing.Size(304, 54)
        Me.lciSetorValores.MinSize = New System.Drawing.Size(304, 54)
        Me.lciSetorValores.Name = "lciSetorValores"
        Me.lciSetorValores.Size = New System.Drawing.Size(1004, 54)
        Me.lciSetorValores.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSetorValores.TextLocation = DevExpress.Utils.Locations.Right
        Me.lciSetorValores.TextSize = New System.Drawing.Size(0, 0)
        Me.lciSetorValores.TextVisible = False
        '
        'lciPedidos
        '
        Me.lciPedidos.Control = Me.grdControlPedidos
        Me.lciPedidos.Location = New System.Drawing.Point(0, 54)
        Me.lciPedidos.MinSize = New System.Drawing.Size(104, 24)
        Me.lciPedidos.Name = "lciPedidos"
        Me.lciPedidos.Size = New System.Drawing.Size(1004, 281)
        Me.lciPedidos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPedidos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPedidos.TextVisible = False
        '
        'lciCodigoAtendente
        '
        Me.lciCodigoAtendente.Control = Me.txtCodigo
        Me.lciCodigoAtendente.Location = New System.Drawing.Point(0, 335)
        Me.lciCodigoAtendente.MaxSize = New System.Drawing.Size(104, 45)
        Me.lciCodigoAtendente.MinSize = New System.Drawing.Size(1, 45)
        Me.lciCodigoAtendente.Name = "lciCodigoAtendente"
        Me.lciCodigoAtendente.Size = New System.Drawing.Size(104, 45)
        Me.lciCodigoAtendente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCodigoAtendente.Text = "Código Atendente"
        Me.lciCodigoAtendente.TextLocation = DevExpress.Utils.Locations.Right
        Me.lciCodigoAtendente.TextSize = New System.Drawing.Size(87, 13)
        '
        'lciNomeAtendente
        '
        Me.lciNomeAtendente.Control = Me.lblNomeAtendente
        Me.lciNomeAtendente.Location = New System.Drawing.Point(104, 335)
        Me.lciNomeAtendente.MinSize = New System.Drawing.Size(70, 17)
        Me.lciNomeAtendente.Name = "lciNomeAtendente"
        Me.lciNomeAtendente.Size = New System.Drawing.Size(746, 45)
        Me.lciNomeAtendente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNomeAtendente.Text = "Nome Atendente"
        Me.lciNomeAtendente.TextLocation = DevExpress.Utils.Locations.Right
        Me.lciNomeAtendente.TextSize = New System.Drawing.Size(87, 13)
        '
        'lciValor
        '
        Me.lciValor.Control = Me.txtValor
        Me.lciValor.Location = New System.Drawing.Point(850, 335)
        Me.lciValor.MaxSize = New System.Drawing.Size(154, 0)
        Me.lciValor.MinSize = New System.Drawing.Size(154, 24)
        Me.lciValor.Name = "lciValor"
        Me.lciValor.Size = New System.Drawing.Size(154, 45)
        Me.lciValor.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciValor.Text = "Valor"
        Me.lciValor.TextLocation = DevExpress.Utils.Locations.Right
        Me.lciValor.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.grdControlAtendente
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 380)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(104, 204)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(850, 204)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'lciNumeroPedido
        '
        Me.lciNumeroPedido.Control = Me.lblNumeroPedido
        Me.lciNumeroPedido.Location = New System.Drawing.Point(850, 380)
        Me.lciNumeroPedido.MaxSize = New System.Drawing.Size(154, 40)
        Me.lciNumeroPedido.MinSize = New System.Drawing.Size(154, 40)
        Me.lciNumeroPedido.Name = "lciNumeroPedido"
        Me.lciNumeroPedido.Size = New System.Drawing.Size(154, 40)
        Me.lciNumeroPedido.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNumeroPedido.Text = "Nº Pedido"
        Me.lciNumeroPedido.TextLocation = DevExpress.Utils.Locations.Right
        Me.lciNumeroPedido.TextSize = New System.Drawing.Size(87, 13)
        '
        'lciTotalPedido
        '
        Me.lciTotalPedido.Control = Me.lblTotalPedido
        Me.lciTotalPedido.Location = New System.Drawing.Point(850, 420)
        Me.lciTotalPedido.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciTotalPedido.MinSize = New System.Drawing.Size(70, 40)
        Me.lciTotalPedido.Name = "lciTotalPedido"
        Me.lciTotalPedido.Size = New System.Drawing.Size(154, 40)
        Me.lciTotalPedido.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTotalPedido.Text = "Total Pedido"
        Me.lciTotalPedido.TextLocation = DevExpress.Utils.Locations.Right
        Me.lciTotalPedido.TextSize = New System.Drawing.Size(87, 13)
        '
        'lciTotalLancado
        '
        Me.lciTotalLancado.Control = Me.lblTotalLancado
        Me.lciTotalLancado.Location = New System.Drawing.Point(850, 460)
        Me.lciTotalLancado.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciTotalLancado.MinSize = New System.Drawing.Size(70, 40)
        Me.lciTotalLancado.Name = "lciTotalLancado"
        Me.lciTotalLancado.Size = New System.Drawing.Size(154, 40)
        Me.lciTotalLancado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTotalLancado.Text = "Total Lancado"
        Me.lciTotalLancado.TextLocation = DevExpress.Utils.Locations.Right
        Me.lciTotalLancado.TextSize = New System.Drawing.Size(87, 13)
        '
        'lciRestante
        '
        Me.lciRestante.Control = Me.lblTotalPendente
        Me.lciRestante.Location = New System.Drawing.Point(850, 500)
        Me.lciRestante.MinSize = New System.Drawing.Size(70, 17)
        Me.lciRestante.Name = "lciRestante"
        Me.lciRestante.Size = New System.Drawing.Size(154, 84)
        Me.lciRestante.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciRestante.Text = "Valor Pendente"
        Me.lciRestante.TextLocation = DevExpress.Utils.Locations.Right
        Me.lciRestante.TextSize = New System.Drawing.Size(87, 13)
        '
        'frm_divisao_comissao
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcRodape)
        Me.Controls.Add(Me.lcTitulo)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_divisao_comissao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Divisão de Comissão"
        CType(Me.lcTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcTitulo.ResumeLayout(False)
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcRodape.ResumeLayout(False)
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNovo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGravar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlAtendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewAtendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSetor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSetorValores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCodigoAtendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNomeAtendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciValor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNumeroPedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTotalPedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTotalLancado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRestante, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcTitulo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgTitulo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtFechar As GwBotaoMenuFechar
    Friend WithEvents txtTitulo As GwTituloSuperiorBranco
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnNovo As GwBotaoMenuPreto
    Friend WithEvents lciNovo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnGravar As GwBotaoMenuPreto
    Friend WithEvents lciGravar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents optSetor As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents lciSetorValores As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtCodigo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdControlPedidos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPedidos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lciPedidos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCodigoAtendente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlAtendente As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewAtendente As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtValor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblNomeAtendente As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciNomeAtendente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciValor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblNumeroPedido As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciNumeroPedido As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblTotalPedido As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciTotalPedido As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblTotalLancado As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciTotalLancado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblTotalPendente As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciRestante As DevExpress.XtraLayout.LayoutControlItem
End Class
