<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_sms_controle_senha_balcao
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
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.txtSenhaNew = New GwVendas.GwTextComLinha()
        Me.lblDdd = New DevExpress.XtraEditors.LabelControl()
        Me.pcTeclado = New DevExpress.XtraEditors.PanelControl()
        Me.grdControlProdutosPendentes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosPendentes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlPedidoPendente = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPedidoPendente = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblNome = New DevExpress.XtraEditors.LabelControl()
        Me.lblTelefone = New DevExpress.XtraEditors.LabelControl()
        Me.grdControlProdutosEntregues = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosEntregues = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlPedidosEntregues = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPedidosEntregues = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTeclado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNome = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTelefone = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciProdutosPendentes = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciListagemPedidosPendentes = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDdd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSenhaNew = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnProcura = New GwContoles.GwBotoesRodape()
        Me.btnEnviarNew = New GwContoles.GwBotoesRodape()
        Me.btnAtualizarNew = New GwContoles.GwBotoesRodape()
        Me.lcgRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnAtualizar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.espacoEsquerdoRodape = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnEnviarNew = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnProcura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New GwFormControles.GwBotaoMenuFechar()
        Me.tituloForm = New GwFormControles.GwTituloSuperiorBranco()
        Me.lcgTitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutosPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPedidoPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPedidoPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutosEntregues, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosEntregues, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPedidosEntregues, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPedidosEntregues, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTelefone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciProdutosPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciListagemPedidosPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSenhaNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnAtualizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEsquerdoRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnEnviarNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnProcura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseTitulo.SuspendLayout()
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.txtSenhaNew)
        Me.lcBase.Controls.Add(Me.lblDdd)
        Me.lcBase.Controls.Add(Me.pcTeclado)
        Me.lcBase.Controls.Add(Me.grdControlProdutosPendentes)
        Me.lcBase.Controls.Add(Me.grdControlPedidoPendente)
        Me.lcBase.Controls.Add(Me.lblNome)
        Me.lcBase.Controls.Add(Me.lblTelefone)
        Me.lcBase.Controls.Add(Me.grdControlProdutosEntregues)
        Me.lcBase.Controls.Add(Me.grdControlPedidosEntregues)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1063, 385, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1024, 608)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'txtSenhaNew
        '
        Me.txtSenhaNew.BackColor = System.Drawing.Color.White
        Me.txtSenhaNew.Location = New System.Drawing.Point(508, 64)
        Me.txtSenhaNew.Margin = New System.Windows.Forms.Padding(0)
        Me.txtSenhaNew.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtSenhaNew.MinimumSize = New System.Drawing.Size(0, 50)
        Me.txtSenhaNew.Name = "txtSenhaNew"
        Me.txtSenhaNew.Size = New System.Drawing.Size(250, 50)
        Me.txtSenhaNew.TabIndex = 15
        '
        'lblDdd
        '
        Me.lblDdd.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDdd.Appearance.Options.UseFont = True
        Me.lblDdd.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblDdd.Location = New System.Drawing.Point(508, 183)
        Me.lblDdd.Name = "lblDdd"
        Me.lblDdd.Size = New System.Drawing.Size(30, 25)
        Me.lblDdd.TabIndex = 12
        '
        'pcTeclado
        '
        Me.pcTeclado.Location = New System.Drawing.Point(762, 46)
        Me.pcTeclado.Name = "pcTeclado"
        Me.pcTeclado.Size = New System.Drawing.Size(238, 224)
        Me.pcTeclado.TabIndex = 9
        '
        'grdControlProdutosPendentes
        '
        Me.grdControlProdutosPendentes.Location = New System.Drawing.Point(508, 274)
        Me.grdControlProdutosPendentes.MainView = Me.grdViewProdutosPendentes
        Me.grdControlProdutosPendentes.Name = "grdControlProdutosPendentes"
        Me.grdControlProdutosPendentes.Size = New System.Drawing.Size(492, 310)
        Me.grdControlProdutosPendentes.TabIndex = 8
        Me.grdControlProdutosPendentes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosPendentes})
        '
        'grdViewProdutosPendentes
        '
        Me.grdViewProdutosPendentes.GridControl = Me.grdControlProdutosPendentes
        Me.grdViewProdutosPendentes.Name = "grdViewProdutosPendentes"
        '
        'grdControlPedidoPendente
        '
        Me.grdControlPedidoPendente.Location = New System.Drawing.Point(24, 46)
        Me.grdControlPedidoPendente.MainView = Me.grdViewPedidoPendente
        Me.grdControlPedidoPendente.Name = "grdControlPedidoPendente"
        Me.grdControlPedidoPendente.Size = New System.Drawing.Size(480, 538)
        Me.grdControlPedidoPendente.TabIndex = 7
        Me.grdControlPedidoPendente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPedidoPendente})
        '
        'grdViewPedidoPendente
        '
        Me.grdViewPedidoPendente.GridControl = Me.grdControlPedidoPendente
        Me.grdViewPedidoPendente.Name = "grdViewPedidoPendente"
        '
        'lblNome
        '
        Me.lblNome.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNome.Appearance.Options.UseFont = True
        Me.lblNome.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblNome.Location = New System.Drawing.Point(508, 136)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(250, 25)
        Me.lblNome.TabIndex = 6
        '
        'lblTelefone
        '
        Me.lblTelefone.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone.Appearance.Options.UseFont = True
        Me.lblTelefone.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblTelefone.Location = New System.Drawing.Point(542, 183)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.Size = New System.Drawing.Size(215, 25)
        Me.lblTelefone.TabIndex = 5
        '
        'grdControlProdutosEntregues
        '
        Me.grdControlProdutosEntregues.Location = New System.Drawing.Point(24, 394)
        Me.grdControlProdutosEntregues.MainView = Me.grdViewProdutosEntregues
        Me.grdControlProdutosEntregues.Name = "grdControlProdutosEntregues"
        Me.grdControlProdutosEntregues.Size = New System.Drawing.Size(976, 190)
        Me.grdControlProdutosEntregues.TabIndex = 14
        Me.grdControlProdutosEntregues.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosEntregues})
        '
        'grdViewProdutosEntregues
        '
        Me.grdViewProdutosEntregues.GridControl = Me.grdControlProdutosEntregues
        Me.grdViewProdutosEntregues.Name = "grdViewProdutosEntregues"
        '
        'grdControlPedidosEntregues
        '
        Me.grdControlPedidosEntregues.Location = New System.Drawing.Point(24, 46)
        Me.grdControlPedidosEntregues.MainView = Me.grdViewPedidosEntregues
        Me.grdControlPedidosEntregues.Name = "grdControlPedidosEntregues"
        Me.grdControlPedidosEntregues.Size = New System.Drawing.Size(976, 344)
        Me.grdControlPedidosEntregues.TabIndex = 13
        Me.grdControlPedidosEntregues.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPedidosEntregues})
        '
        'grdViewPedidosEntregues
        '
        Me.grdViewPedidosEntregues.GridControl = Me.grdControlPedidosEntregues
        Me.grdViewPedidosEntregues.Name = "grdViewPedidosEntregues"
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(1024, 608)
        Me.lcgBase.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Options.UseBackColor = True
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup1
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(1004, 588)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.LayoutControlGroup2})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTeclado, Me.lciNome, Me.lciTelefone, Me.lciProdutosPendentes, Me.lciListagemPedidosPendentes, Me.lciDdd, Me.lciSenhaNew})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(980, 542)
        Me.LayoutControlGroup1.Text = "Pedidos Pendentes"
        '
        'lciTeclado
        '
        Me.lciTeclado.Control = Me.pcTeclado
        Me.lciTeclado.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciTeclado.Location = New System.Drawing.Point(738, 0)
        Me.lciTeclado.MaxSize = New System.Drawing.Size(242, 228)
        Me.lciTeclado.MinSize = New System.Drawing.Size(242, 228)
        Me.lciTeclado.Name = "lciTeclado"
        Me.lciTeclado.Size = New System.Drawing.Size(242, 228)
        Me.lciTeclado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTeclado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTeclado.TextVisible = False
        '
        'lciNome
        '
        Me.lciNome.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciNome.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciNome.AppearanceItemCaption.Options.UseFont = True
        Me.lciNome.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciNome.Control = Me.lblNome
        Me.lciNome.Location = New System.Drawing.Point(484, 72)
        Me.lciNome.MaxSize = New System.Drawing.Size(254, 47)
        Me.lciNome.MinSize = New System.Drawing.Size(254, 47)
        Me.lciNome.Name = "lciNome"
        Me.lciNome.Size = New System.Drawing.Size(254, 47)
        Me.lciNome.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNome.Text = "Nome"
        Me.lciNome.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNome.TextSize = New System.Drawing.Size(51, 15)
        '
        'lciTelefone
        '
        Me.lciTelefone.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTelefone.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciTelefone.AppearanceItemCaption.Options.UseFont = True
        Me.lciTelefone.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTelefone.Control = Me.lblTelefone
        Me.lciTelefone.Location = New System.Drawing.Point(518, 119)
        Me.lciTelefone.MaxSize = New System.Drawing.Size(219, 47)
        Me.lciTelefone.MinSize = New System.Drawing.Size(1, 47)
        Me.lciTelefone.Name = "lciTelefone"
        Me.lciTelefone.Size = New System.Drawing.Size(220, 109)
        Me.lciTelefone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTelefone.Text = "Telefone"
        Me.lciTelefone.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTelefone.TextSize = New System.Drawing.Size(51, 15)
        '
        'lciProdutosPendentes
        '
        Me.lciProdutosPendentes.Control = Me.grdControlProdutosPendentes
        Me.lciProdutosPendentes.Location = New System.Drawing.Point(484, 228)
        Me.lciProdutosPendentes.MinSize = New System.Drawing.Size(448, 24)
        Me.lciProdutosPendentes.Name = "lciProdutosPendentes"
        Me.lciProdutosPendentes.Size = New System.Drawing.Size(496, 314)
        Me.lciProdutosPendentes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciProdutosPendentes.TextSize = New System.Drawing.Size(0, 0)
        Me.lciProdutosPendentes.TextVisible = False
        '
        'lciListagemPedidosPendentes
        '
        Me.lciListagemPedidosPendentes.Control = Me.grdControlPedidoPendente
        Me.lciListagemPedidosPendentes.Location = New System.Drawing.Point(0, 0)
        Me.lciListagemPedidosPendentes.MinSize = New System.Drawing.Size(104, 24)
        Me.lciListagemPedidosPendentes.Name = "lciListagemPedidosPendentes"
        Me.lciListagemPedidosPendentes.Size = New System.Drawing.Size(484, 542)
        Me.lciListagemPedidosPendentes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciListagemPedidosPendentes.TextSize = New System.Drawing.Size(0, 0)
        Me.lciListagemPedidosPendentes.TextVisible = False
        '
        'lciDdd
        '
        Me.lciDdd.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciDdd.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciDdd.AppearanceItemCaption.Options.UseFont = True
        Me.lciDdd.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciDdd.Control = Me.lblDdd
        Me.lciDdd.Location = New System.Drawing.Point(484, 119)
        Me.lciDdd.MaxSize = New System.Drawing.Size(34, 47)
        Me.lciDdd.MinSize = New System.Drawing.Size(34, 47)
        Me.lciDdd.Name = "lciDdd"
        Me.lciDdd.Size = New System.Drawing.Size(34, 109)
        Me.lciDdd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDdd.Text = "Ddd"
        Me.lciDdd.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDdd.TextSize = New System.Drawing.Size(51, 15)
        '
        'lciSenhaNew
        '
        Me.lciSenhaNew.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciSenhaNew.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciSenhaNew.AppearanceItemCaption.Options.UseFont = True
        Me.lciSenhaNew.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciSenhaNew.Control = Me.txtSenhaNew
        Me.lciSenhaNew.Location = New System.Drawing.Point(484, 0)
        Me.lciSenhaNew.MaxSize = New System.Drawing.Size(0, 72)
        Me.lciSenhaNew.MinSize = New System.Drawing.Size(123, 72)
        Me.lciSenhaNew.Name = "lciSenhaNew"
        Me.lciSenhaNew.Size = New System.Drawing.Size(254, 72)
        Me.lciSenhaNew.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSenhaNew.Text = "Senha"
        Me.lciSenhaNew.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSenhaNew.TextSize = New System.Drawing.Size(51, 15)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup2.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(980, 542)
        Me.LayoutControlGroup2.Text = "Sms Enviados"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlPedidosEntregues
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(980, 348)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.grdControlProdutosEntregues
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 348)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(980, 194)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcBaseRodape.Controls.Add(Me.btnProcura)
        Me.lcBaseRodape.Controls.Add(Me.btnEnviarNew)
        Me.lcBaseRodape.Controls.Add(Me.btnAtualizarNew)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 688)
        Me.lcBaseRodape.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1055, 383, 650, 400)
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcgRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(1024, 80)
        Me.lcBaseRodape.TabIndex = 5
        Me.lcBaseRodape.Text = "LayoutControl1"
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
        Me.btnProcura.Location = New System.Drawing.Point(392, 0)
        Me.btnProcura.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnProcura.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnProcura.Name = "btnProcura"
        Me.btnProcura.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnProcura.Size = New System.Drawing.Size(70, 80)
        Me.btnProcura.TabIndex = 6
        Me.btnProcura.Text = "Procurar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F2)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'btnEnviarNew
        '
        Me.btnEnviarNew.AllowFocus = False
        Me.btnEnviarNew.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnEnviarNew.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnEnviarNew.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnEnviarNew.Appearance.Options.UseBackColor = True
        Me.btnEnviarNew.Appearance.Options.UseFont = True
        Me.btnEnviarNew.Appearance.Options.UseForeColor = True
        Me.btnEnviarNew.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnEnviarNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEnviarNew.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.smsPadrao32x32
        Me.btnEnviarNew.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnEnviarNew.ImageOptions.ImageToTextIndent = 7
        Me.btnEnviarNew.Location = New System.Drawing.Point(532, 0)
        Me.btnEnviarNew.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnEnviarNew.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnEnviarNew.Name = "btnEnviarNew"
        Me.btnEnviarNew.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnEnviarNew.Size = New System.Drawing.Size(70, 80)
        Me.btnEnviarNew.TabIndex = 5
        Me.btnEnviarNew.Text = "Enviar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        '
        'btnAtualizarNew
        '
        Me.btnAtualizarNew.AllowFocus = False
        Me.btnAtualizarNew.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnAtualizarNew.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnAtualizarNew.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnAtualizarNew.Appearance.Options.UseBackColor = True
        Me.btnAtualizarNew.Appearance.Options.UseFont = True
        Me.btnAtualizarNew.Appearance.Options.UseForeColor = True
        Me.btnAtualizarNew.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnAtualizarNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAtualizarNew.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.atualizarPadrao32x32
        Me.btnAtualizarNew.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnAtualizarNew.ImageOptions.ImageToTextIndent = 7
        Me.btnAtualizarNew.Location = New System.Drawing.Point(462, 0)
        Me.btnAtualizarNew.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnAtualizarNew.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnAtualizarNew.Name = "btnAtualizarNew"
        Me.btnAtualizarNew.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnAtualizarNew.Size = New System.Drawing.Size(70, 80)
        Me.btnAtualizarNew.TabIndex = 4
        Me.btnAtualizarNew.Text = "Atualizar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        '
        'lcgRodape
        '
        Me.lcgRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgRodape.GroupBordersVisible = False
        Me.lcgRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnAtualizar, Me.espacoEsquerdoRodape, Me.EmptySpaceItem1, Me.lciBtnEnviarNew, Me.lciBtnProcura})
        Me.lcgRodape.Name = "Root"
        Me.lcgRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgRodape.Size = New System.Drawing.Size(1024, 80)
        Me.lcgRodape.TextVisible = False
        '
        'lciBtnAtualizar
        '
        Me.lciBtnAtualizar.Control = Me.btnAtualizarNew
        Me.lciBtnAtualizar.Location = New System.Drawing.Point(462, 0)
        Me.lciBtnAtualizar.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnAtualizar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnAtualizar.Name = "lciBtnAtualizar"
        Me.lciBtnAtualizar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnAtualizar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnAtualizar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnAtualizar.Tag = "btn"
        Me.lciBtnAtualizar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnAtualizar.TextVisible = False
        '
        'espacoEsquerdoRodape
        '
        Me.espacoEsquerdoRodape.AllowHotTrack = False
        Me.espacoEsquerdoRodape.Location = New System.Drawing.Point(0, 0)
        Me.espacoEsquerdoRodape.MinSize = New System.Drawing.Size(104, 24)
        Me.espacoEsquerdoRodape.Name = "espacoEsquerdoRodape"
        Me.espacoEsquerdoRodape.Size = New System.Drawing.Size(392, 80)
        Me.espacoEsquerdoRodape.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.espacoEsquerdoRodape.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(602, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(422, 80)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnEnviarNew
        '
        Me.lciBtnEnviarNew.Control = Me.btnEnviarNew
        Me.lciBtnEnviarNew.Location = New System.Drawing.Point(532, 0)
        Me.lciBtnEnviarNew.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnEnviarNew.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnEnviarNew.Name = "lciBtnEnviarNew"
        Me.lciBtnEnviarNew.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnEnviarNew.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnEnviarNew.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnEnviarNew.Tag = "btn"
        Me.lciBtnEnviarNew.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnEnviarNew.TextVisible = False
        '
        'lciBtnProcura
        '
        Me.lciBtnProcura.Control = Me.btnProcura
        Me.lciBtnProcura.Location = New System.Drawing.Point(392, 0)
        Me.lciBtnProcura.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnProcura.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnProcura.Name = "lciBtnProcura"
        Me.lciBtnProcura.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnProcura.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnProcura.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnProcura.Tag = "btn"
        Me.lciBtnProcura.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnProcura.TextVisible = False
        '
        'lcBaseTitulo
        '
        Me.lcBaseTitulo.AllowCustomization = False
        Me.lcBaseTitulo.BackColor = System.Drawing.Color.White
        Me.lcBaseTitulo.Controls.Add(Me.btnFechar)
        Me.lcBaseTitulo.Controls.Add(Me.tituloForm)
        Me.lcBaseTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseTitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseTitulo.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseTitulo.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseTitulo.Name = "lcBaseTitulo"
        Me.lcBaseTitulo.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseTitulo.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseTitulo.Root = Me.lcgTitulo
        Me.lcBaseTitulo.Size = New System.Drawing.Size(1024, 80)
        Me.lcBaseTitulo.TabIndex = 6
        Me.lcBaseTitulo.Text = "LayoutControl1"
        '
        'btnFechar
        '
        Me.btnFechar.Location = New System.Drawing.Point(954, 0)
        Me.btnFechar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFechar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnFechar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(70, 80)
        Me.btnFechar.TabIndex = 5
        '
        'tituloForm
        '
        Me.tituloForm.BackColor = System.Drawing.Color.White
        Me.tituloForm.Location = New System.Drawing.Point(-2, 0)
        Me.tituloForm.Name = "tituloForm"
        Me.tituloForm.Size = New System.Drawing.Size(956, 80)
        Me.tituloForm.TabIndex = 4
        Me.tituloForm.Tag = "  Título"
        '
        'lcgTitulo
        '
        Me.lcgTitulo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgTitulo.GroupBordersVisible = False
        Me.lcgTitulo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTitulo, Me.lciBtnFechar})
        Me.lcgTitulo.Name = "lcgTitulo"
        Me.lcgTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgTitulo.Size = New System.Drawing.Size(1024, 80)
        Me.lcgTitulo.TextVisible = False
        '
        'lciTitulo
        '
        Me.lciTitulo.Control = Me.tituloForm
        Me.lciTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciTitulo.MinSize = New System.Drawing.Size(204, 24)
        Me.lciTitulo.Name = "lciTitulo"
        Me.lciTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(-2, 0, 0, 0)
        Me.lciTitulo.Size = New System.Drawing.Size(954, 80)
        Me.lciTitulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTitulo.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.Location = New System.Drawing.Point(954, 0)
        Me.lciBtnFechar.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'frm_sms_controle_senha_balcao
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseTitulo)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_sms_controle_senha_balcao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Controle de Senha"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutosPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPedidoPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPedidoPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutosEntregues, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosEntregues, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPedidosEntregues, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPedidosEntregues, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTelefone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciProdutosPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciListagemPedidosPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSenhaNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnAtualizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEsquerdoRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnEnviarNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnProcura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseTitulo.ResumeLayout(False)
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlProdutosPendentes As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutosPendentes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlPedidoPendente As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPedidoPendente As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblNome As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTelefone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pcTeclado As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciTeclado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciNome As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTelefone As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciListagemPedidosPendentes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciProdutosPendentes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblDdd As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciDdd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlProdutosEntregues As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutosEntregues As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlPedidosEntregues As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPedidosEntregues As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnAtualizarNew As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnAtualizar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents espacoEsquerdoRodape As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnEnviarNew As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnEnviarNew As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseTitulo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents tituloForm As GwTituloSuperiorBranco
    Friend WithEvents lcgTitulo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFechar As GwBotaoMenuFechar
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnProcura As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnProcura As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtSenhaNew As GwTextComLinha
    Friend WithEvents lciSenhaNew As DevExpress.XtraLayout.LayoutControlItem
End Class
