<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_favoritos_cardapio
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
        Me.pcTeclado = New DevExpress.XtraEditors.PanelControl()
        Me.tcProdutosFavorito = New DevExpress.XtraEditors.TileControl()
        Me.tcProdutoCardapio = New DevExpress.XtraEditors.TileControl()
        Me.tcSubGrupo = New DevExpress.XtraEditors.TileControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciProdutosCadastrados = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTeclado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSubGrupos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciProdutosSubGrupos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.lcgRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcBaseTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.lcgTitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.cboTitulos = New GwVendas.GwComboComLinha()
        Me.lciTituloFavoritoNew = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnFechar = New GwFormControles.GwBotaoMenuFechar()
        Me.tituloForm = New GwFormControles.GwTituloSuperiorBranco()
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFechar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnGravarOrdenacao = New GwVendas.GwBotaoMenuPreto()
        Me.btnAtivar = New GwVendas.GwBotaoMenuPreto()
        Me.btnExcluir = New GwVendas.GwBotaoMenuPreto()
        Me.btnGravar = New GwVendas.GwBotaoMenuPreto()
        Me.btnNovo = New GwVendas.GwBotaoMenuPreto()
        Me.lciBtnNovo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnGravar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnExcluir = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnAtivar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnGravarOrdenacao = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciProdutosCadastrados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSubGrupos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciProdutosSubGrupos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseTitulo.SuspendLayout()
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTituloFavoritoNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnGravar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnExcluir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnAtivar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnGravarOrdenacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.cboTitulos)
        Me.lcBase.Controls.Add(Me.pcTeclado)
        Me.lcBase.Controls.Add(Me.tcProdutosFavorito)
        Me.lcBase.Controls.Add(Me.tcProdutoCardapio)
        Me.lcBase.Controls.Add(Me.tcSubGrupo)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1063, 385, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.LayoutControlGroup1
        Me.lcBase.Size = New System.Drawing.Size(1024, 608)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'pcTeclado
        '
        Me.pcTeclado.Location = New System.Drawing.Point(197, 374)
        Me.pcTeclado.Name = "pcTeclado"
        Me.pcTeclado.Size = New System.Drawing.Size(804, 222)
        Me.pcTeclado.TabIndex = 9
        '
        'tcProdutosFavorito
        '
        Me.tcProdutosFavorito.Location = New System.Drawing.Point(616, 110)
        Me.tcProdutosFavorito.Name = "tcProdutosFavorito"
        Me.tcProdutosFavorito.Size = New System.Drawing.Size(396, 260)
        Me.tcProdutosFavorito.TabIndex = 7
        Me.tcProdutosFavorito.Text = "TileControl3"
        '
        'tcProdutoCardapio
        '
        Me.tcProdutoCardapio.Location = New System.Drawing.Point(186, 30)
        Me.tcProdutoCardapio.Name = "tcProdutoCardapio"
        Me.tcProdutoCardapio.Size = New System.Drawing.Size(426, 340)
        Me.tcProdutoCardapio.TabIndex = 6
        Me.tcProdutoCardapio.Text = "TileControl2"
        '
        'tcSubGrupo
        '
        Me.tcSubGrupo.Location = New System.Drawing.Point(12, 30)
        Me.tcSubGrupo.Name = "tcSubGrupo"
        Me.tcSubGrupo.Size = New System.Drawing.Size(170, 566)
        Me.tcSubGrupo.TabIndex = 5
        Me.tcSubGrupo.Text = "TileControl1"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciProdutosCadastrados, Me.lciTeclado, Me.lciSubGrupos, Me.lciProdutosSubGrupos, Me.lciTituloFavoritoNew, Me.EmptySpaceItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1024, 608)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciProdutosCadastrados
        '
        Me.lciProdutosCadastrados.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciProdutosCadastrados.AppearanceItemCaption.Options.UseFont = True
        Me.lciProdutosCadastrados.Control = Me.tcProdutosFavorito
        Me.lciProdutosCadastrados.Location = New System.Drawing.Point(604, 80)
        Me.lciProdutosCadastrados.MinSize = New System.Drawing.Size(220, 24)
        Me.lciProdutosCadastrados.Name = "lciProdutosCadastrados"
        Me.lciProdutosCadastrados.Size = New System.Drawing.Size(400, 282)
        Me.lciProdutosCadastrados.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciProdutosCadastrados.Text = "Produtos Favorito"
        Me.lciProdutosCadastrados.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciProdutosCadastrados.TextSize = New System.Drawing.Size(104, 15)
        '
        'lciTeclado
        '
        Me.lciTeclado.Control = Me.pcTeclado
        Me.lciTeclado.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciTeclado.Location = New System.Drawing.Point(174, 362)
        Me.lciTeclado.MaxSize = New System.Drawing.Size(808, 226)
        Me.lciTeclado.MinSize = New System.Drawing.Size(808, 226)
        Me.lciTeclado.Name = "lciTeclado"
        Me.lciTeclado.Size = New System.Drawing.Size(830, 226)
        Me.lciTeclado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTeclado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTeclado.TextVisible = False
        '
        'lciSubGrupos
        '
        Me.lciSubGrupos.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciSubGrupos.AppearanceItemCaption.Options.UseFont = True
        Me.lciSubGrupos.Control = Me.tcSubGrupo
        Me.lciSubGrupos.Location = New System.Drawing.Point(0, 0)
        Me.lciSubGrupos.MaxSize = New System.Drawing.Size(174, 0)
        Me.lciSubGrupos.MinSize = New System.Drawing.Size(174, 24)
        Me.lciSubGrupos.Name = "lciSubGrupos"
        Me.lciSubGrupos.Size = New System.Drawing.Size(174, 588)
        Me.lciSubGrupos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSubGrupos.Text = "SubGrupos"
        Me.lciSubGrupos.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSubGrupos.TextSize = New System.Drawing.Size(104, 15)
        '
        'lciProdutosSubGrupos
        '
        Me.lciProdutosSubGrupos.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciProdutosSubGrupos.AppearanceItemCaption.Options.UseFont = True
        Me.lciProdutosSubGrupos.Control = Me.tcProdutoCardapio
        Me.lciProdutosSubGrupos.Location = New System.Drawing.Point(174, 0)
        Me.lciProdutosSubGrupos.MinSize = New System.Drawing.Size(220, 24)
        Me.lciProdutosSubGrupos.Name = "lciProdutosSubGrupos"
        Me.lciProdutosSubGrupos.Size = New System.Drawing.Size(430, 362)
        Me.lciProdutosSubGrupos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciProdutosSubGrupos.Text = "Produtos Cardápio"
        Me.lciProdutosSubGrupos.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciProdutosSubGrupos.TextSize = New System.Drawing.Size(104, 15)
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcBaseRodape.Controls.Add(Me.btnGravarOrdenacao)
        Me.lcBaseRodape.Controls.Add(Me.btnAtivar)
        Me.lcBaseRodape.Controls.Add(Me.btnExcluir)
        Me.lcBaseRodape.Controls.Add(Me.btnGravar)
        Me.lcBaseRodape.Controls.Add(Me.btnNovo)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 688)
        Me.lcBaseRodape.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1055, 383, 650, 400)
        Me.lcBaseRodape.Root = Me.lcgRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(1024, 80)
        Me.lcBaseRodape.TabIndex = 5
        Me.lcBaseRodape.Text = "LayoutControl1"
        '
        'lcgRodape
        '
        Me.lcgRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgRodape.GroupBordersVisible = False
        Me.lcgRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnNovo, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.lciBtnGravar, Me.lciBtnExcluir, Me.lciBtnAtivar, Me.lciBtnGravarOrdenacao})
        Me.lcgRodape.Name = "Root"
        Me.lcgRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgRodape.Size = New System.Drawing.Size(1024, 80)
        Me.lcgRodape.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 80)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(100, 20)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(350, 80)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(712, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 80)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(100, 20)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(312, 80)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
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
        Me.lcBaseTitulo.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1071, 0, 650, 400)
        Me.lcBaseTitulo.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseTitulo.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseTitulo.Root = Me.lcgTitulo
        Me.lcBaseTitulo.Size = New System.Drawing.Size(1024, 80)
        Me.lcBaseTitulo.TabIndex = 6
        Me.lcBaseTitulo.Text = "LayoutControl1"
        '
        'lcgTitulo
        '
        Me.lcgTitulo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgTitulo.GroupBordersVisible = False
        Me.lcgTitulo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTitulo, Me.lciFechar})
        Me.lcgTitulo.Name = "Root"
        Me.lcgTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgTitulo.Size = New System.Drawing.Size(1024, 80)
        Me.lcgTitulo.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(604, 50)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 30)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 30)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(400, 30)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'cboTitulos
        '
        Me.cboTitulos.Location = New System.Drawing.Point(614, 28)
        Me.cboTitulos.Margin = New System.Windows.Forms.Padding(0)
        Me.cboTitulos.MaximumSize = New System.Drawing.Size(0, 50)
        Me.cboTitulos.MinimumSize = New System.Drawing.Size(0, 50)
        Me.cboTitulos.Name = "cboTitulos"
        Me.cboTitulos.Size = New System.Drawing.Size(400, 50)
        Me.cboTitulos.TabIndex = 11
        '
        'lciTituloFavoritoNew
        '
        Me.lciTituloFavoritoNew.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTituloFavoritoNew.AppearanceItemCaption.Options.UseFont = True
        Me.lciTituloFavoritoNew.Control = Me.cboTitulos
        Me.lciTituloFavoritoNew.Location = New System.Drawing.Point(604, 0)
        Me.lciTituloFavoritoNew.MaxSize = New System.Drawing.Size(400, 50)
        Me.lciTituloFavoritoNew.MinSize = New System.Drawing.Size(400, 50)
        Me.lciTituloFavoritoNew.Name = "lciTituloFavoritoNew"
        Me.lciTituloFavoritoNew.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciTituloFavoritoNew.Size = New System.Drawing.Size(400, 50)
        Me.lciTituloFavoritoNew.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTituloFavoritoNew.Text = "Título Favorito"
        Me.lciTituloFavoritoNew.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTituloFavoritoNew.TextSize = New System.Drawing.Size(104, 15)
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
        'lciFechar
        '
        Me.lciFechar.Control = Me.btnFechar
        Me.lciFechar.Location = New System.Drawing.Point(954, 0)
        Me.lciFechar.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciFechar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciFechar.Name = "lciFechar"
        Me.lciFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciFechar.Size = New System.Drawing.Size(70, 80)
        Me.lciFechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFechar.TextVisible = False
        '
        'btnGravarOrdenacao
        '
        Me.btnGravarOrdenacao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnGravarOrdenacao.Location = New System.Drawing.Point(630, 0)
        Me.btnGravarOrdenacao.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGravarOrdenacao.Name = "btnGravarOrdenacao"
        Me.btnGravarOrdenacao.Size = New System.Drawing.Size(82, 80)
        Me.btnGravarOrdenacao.TabIndex = 9
        '
        'btnAtivar
        '
        Me.btnAtivar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAtivar.Location = New System.Drawing.Point(560, 0)
        Me.btnAtivar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAtivar.Name = "btnAtivar"
        Me.btnAtivar.Size = New System.Drawing.Size(70, 80)
        Me.btnAtivar.TabIndex = 8
        '
        'btnExcluir
        '
        Me.btnExcluir.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnExcluir.Location = New System.Drawing.Point(490, 0)
        Me.btnExcluir.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.Size = New System.Drawing.Size(70, 80)
        Me.btnExcluir.TabIndex = 7
        '
        'btnGravar
        '
        Me.btnGravar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnGravar.Location = New System.Drawing.Point(420, 0)
        Me.btnGravar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.Size = New System.Drawing.Size(70, 80)
        Me.btnGravar.TabIndex = 6
        '
        'btnNovo
        '
        Me.btnNovo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNovo.Location = New System.Drawing.Point(350, 0)
        Me.btnNovo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.Size = New System.Drawing.Size(70, 80)
        Me.btnNovo.TabIndex = 5
        '
        'lciBtnNovo
        '
        Me.lciBtnNovo.Control = Me.btnNovo
        Me.lciBtnNovo.FillControlToClientArea = False
        Me.lciBtnNovo.Location = New System.Drawing.Point(350, 0)
        Me.lciBtnNovo.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnNovo.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnNovo.Name = "lciBtnNovo"
        Me.lciBtnNovo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnNovo.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnNovo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnNovo.Tag = "btn"
        Me.lciBtnNovo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnNovo.TextVisible = False
        '
        'lciBtnGravar
        '
        Me.lciBtnGravar.Control = Me.btnGravar
        Me.lciBtnGravar.Location = New System.Drawing.Point(420, 0)
        Me.lciBtnGravar.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnGravar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnGravar.Name = "lciBtnGravar"
        Me.lciBtnGravar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnGravar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnGravar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnGravar.Tag = "btn"
        Me.lciBtnGravar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnGravar.TextVisible = False
        '
        'lciBtnExcluir
        '
        Me.lciBtnExcluir.Control = Me.btnExcluir
        Me.lciBtnExcluir.Location = New System.Drawing.Point(490, 0)
        Me.lciBtnExcluir.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnExcluir.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnExcluir.Name = "lciBtnExcluir"
        Me.lciBtnExcluir.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnExcluir.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnExcluir.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnExcluir.Tag = "btn"
        Me.lciBtnExcluir.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnExcluir.TextVisible = False
        '
        'lciBtnAtivar
        '
        Me.lciBtnAtivar.Control = Me.btnAtivar
        Me.lciBtnAtivar.Location = New System.Drawing.Point(560, 0)
        Me.lciBtnAtivar.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnAtivar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnAtivar.Name = "lciBtnAtivar"
        Me.lciBtnAtivar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnAtivar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnAtivar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnAtivar.Tag = "btn"
        Me.lciBtnAtivar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnAtivar.TextVisible = False
        '
        'lciBtnGravarOrdenacao
        '
        Me.lciBtnGravarOrdenacao.Control = Me.btnGravarOrdenacao
        Me.lciBtnGravarOrdenacao.Location = New System.Drawing.Point(630, 0)
        Me.lciBtnGravarOrdenacao.MaxSize = New System.Drawing.Size(82, 80)
        Me.lciBtnGravarOrdenacao.MinSize = New System.Drawing.Size(82, 80)
        Me.lciBtnGravarOrdenacao.Name = "lciBtnGravarOrdenacao"
        Me.lciBtnGravarOrdenacao.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnGravarOrdenacao.Size = New System.Drawing.Size(82, 80)
        Me.lciBtnGravarOrdenacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnGravarOrdenacao.Tag = "btn"
        Me.lciBtnGravarOrdenacao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnGravarOrdenacao.TextVisible = False
        '
        'frm_favoritos_cardapio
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
        Me.Name = "frm_favoritos_cardapio"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cardápio Favorito"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciProdutosCadastrados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSubGrupos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciProdutosSubGrupos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseTitulo.ResumeLayout(False)
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTituloFavoritoNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFechar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnGravar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnExcluir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnAtivar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnGravarOrdenacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tcProdutosFavorito As DevExpress.XtraEditors.TileControl
    Friend WithEvents tcProdutoCardapio As DevExpress.XtraEditors.TileControl
    Friend WithEvents tcSubGrupo As DevExpress.XtraEditors.TileControl
    Friend WithEvents lciSubGrupos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciProdutosSubGrupos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciProdutosCadastrados As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcTeclado As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lciTeclado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnNovo As GwBotaoMenuPreto
    Friend WithEvents lciBtnNovo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnGravar As GwBotaoMenuPreto
    Friend WithEvents lciBtnGravar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnExcluir As GwBotaoMenuPreto
    Friend WithEvents lciBtnExcluir As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnAtivar As GwBotaoMenuPreto
    Friend WithEvents lciBtnAtivar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnGravarOrdenacao As GwBotaoMenuPreto
    Friend WithEvents lciBtnGravarOrdenacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseTitulo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgTitulo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tituloForm As GwTituloSuperiorBranco
    Friend WithEvents lciTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFechar As GwBotaoMenuFechar
    Friend WithEvents lciFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboTitulos As GwComboComLinha
    Friend WithEvents lciTituloFavoritoNew As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
