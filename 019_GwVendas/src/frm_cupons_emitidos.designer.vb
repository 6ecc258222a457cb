Partial Class frm_cupons_emitidos
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.GwComboComLinha1 = New GwVendas.GwComboComLinha()
        Me.grdControlPos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlPagamentos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPagamentos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlCupons = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCupons = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlProdutosExcluidos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosExcluidos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlRecebimentosExcluidos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewRecebimentosExcluidos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlCuponsExcluidos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCuponsExcluidos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.tabGeralControle = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.tabCuponsEmitidos = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCuponsEmitidos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciRecebimentosEfetuados = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciProdutosVendidos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabCuponsExcluidos = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechamentoPos = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCortesiaNovo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPromocaoNovo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRepiqueNovo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBaixaNovo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReciboPenduraNovo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReimprimirCancelamentoNovo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReimprimirCupomNovo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExcluirNovo = New DevExpress.XtraEditors.SimpleButton()
        Me.lcgRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnExcluir = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnReimprimirCupom = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEspacoEsquerdo = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciReimprimirCancelamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciReimprimirPendura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciReimprimirReciboBaixa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciReimprimirRepique = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciReimprimirCupomPromocao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciReimprimirCortesia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFechamentoPos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTitulo = New DevExpress.XtraEditors.LabelControl()
        Me.lcgTitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlPos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPagamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPagamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlCupons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCupons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutosExcluidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosExcluidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlRecebimentosExcluidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewRecebimentosExcluidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlCuponsExcluidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCuponsExcluidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabGeralControle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabCuponsEmitidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCuponsEmitidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRecebimentosEfetuados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciProdutosVendidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabCuponsExcluidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnExcluir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnReimprimirCupom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEspacoEsquerdo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciReimprimirCancelamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciReimprimirPendura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciReimprimirReciboBaixa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciReimprimirRepique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciReimprimirCupomPromocao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciReimprimirCortesia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFechamentoPos, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.lcBase.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lcBase.Controls.Add(Me.GwComboComLinha1)
        Me.lcBase.Controls.Add(Me.grdControlPos)
        Me.lcBase.Controls.Add(Me.grdControlProdutos)
        Me.lcBase.Controls.Add(Me.grdControlPagamentos)
        Me.lcBase.Controls.Add(Me.grdControlCupons)
        Me.lcBase.Controls.Add(Me.grdControlProdutosExcluidos)
        Me.lcBase.Controls.Add(Me.grdControlRecebimentosExcluidos)
        Me.lcBase.Controls.Add(Me.grdControlCuponsExcluidos)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1063, 385, 650, 400))
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1024, 608)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'GwComboComLinha1
        '
        Me.GwComboComLinha1.Location = New System.Drawing.Point(12, 28)
        Me.GwComboComLinha1.Margin = New System.Windows.Forms.Padding(0)
        Me.GwComboComLinha1.MaximumSize = New System.Drawing.Size(0, 50)
        Me.GwComboComLinha1.MinimumSize = New System.Drawing.Size(50, 50)
        Me.GwComboComLinha1.Name = "GwComboComLinha1"
        Me.GwComboComLinha1.Size = New System.Drawing.Size(200, 50)
        Me.GwComboComLinha1.TabIndex = 8
        '
        'grdControlPos
        '
        Me.grdControlPos.Location = New System.Drawing.Point(24, 162)
        Me.grdControlPos.MainView = Me.grdViewPos
        Me.grdControlPos.Name = "grdControlPos"
        Me.grdControlPos.Size = New System.Drawing.Size(440, 230)
        Me.grdControlPos.TabIndex = 7
        Me.grdControlPos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPos})
        '
        'grdViewPos
        '
        Me.grdViewPos.GridControl = Me.grdControlPos
        Me.grdViewPos.Name = "grdViewPos"
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(486, 396)
        Me.grdControlProdutos.MainView = Me.grdViewProdutos
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(514, 188)
        Me.grdControlProdutos.TabIndex = 2
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutos})
        '
        'grdViewProdutos
        '
        Me.grdViewProdutos.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutos.Appearance.FooterPanel.Options.UseFont = True
        Me.grdViewProdutos.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutos.Appearance.Row.Options.UseFont = True
        Me.grdViewProdutos.GridControl = Me.grdControlProdutos
        Me.grdViewProdutos.Name = "grdViewProdutos"
        '
        'grdControlPagamentos
        '
        Me.grdControlPagamentos.Location = New System.Drawing.Point(24, 396)
        Me.grdControlPagamentos.MainView = Me.grdViewPagamentos
        Me.grdControlPagamentos.Name = "grdControlPagamentos"
        Me.grdControlPagamentos.Size = New System.Drawing.Size(458, 188)
        Me.grdControlPagamentos.TabIndex = 1
        Me.grdControlPagamentos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPagamentos})
        '
        'grdViewPagamentos
        '
        Me.grdViewPagamentos.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewPagamentos.Appearance.FooterPanel.Options.UseFont = True
        Me.grdViewPagamentos.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewPagamentos.Appearance.Row.Options.UseFont = True
        Me.grdViewPagamentos.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewPagamentos.Appearance.ViewCaption.Options.UseFont = True
        Me.grdViewPagamentos.GridControl = Me.grdControlPagamentos
        Me.grdViewPagamentos.Name = "grdViewPagamentos"
        '
        'grdControlCupons
        '
        Me.grdControlCupons.Location = New System.Drawing.Point(468, 143)
        Me.grdControlCupons.MainView = Me.grdViewCupons
        Me.grdControlCupons.Name = "grdControlCupons"
        Me.grdControlCupons.Size = New System.Drawing.Size(532, 249)
        Me.grdControlCupons.TabIndex = 0
        Me.grdControlCupons.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCupons})
        '
        'grdViewCupons
        '
        Me.grdViewCupons.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewCupons.Appearance.FooterPanel.Options.UseFont = True
        Me.grdViewCupons.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewCupons.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewCupons.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewCupons.Appearance.Row.Options.UseFont = True
        Me.grdViewCupons.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewCupons.Appearance.ViewCaption.Options.UseFont = True
        Me.grdViewCupons.GridControl = Me.grdControlCupons
        Me.grdViewCupons.Name = "grdViewCupons"
        '
        'grdControlProdutosExcluidos
        '
        Me.grdControlProdutosExcluidos.Location = New System.Drawing.Point(470, 375)
        Me.grdControlProdutosExcluidos.MainView = Me.grdViewProdutosExcluidos
        Me.grdControlProdutosExcluidos.Name = "grdControlProdutosExcluidos"
        Me.grdControlProdutosExcluidos.Size = New System.Drawing.Size(530, 209)
        Me.grdControlProdutosExcluidos.TabIndex = 6
        Me.grdControlProdutosExcluidos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosExcluidos})
        '
        'grdViewProdutosExcluidos
        '
        Me.grdViewProdutosExcluidos.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosExcluidos.Appearance.Row.Options.UseFont = True
        Me.grdViewProdutosExcluidos.GridControl = Me.grdControlProdutosExcluidos
        Me.grdViewProdutosExcluidos.Name = "grdViewProdutosExcluidos"
        '
        'grdControlRecebimentosExcluidos
        '
        Me.grdControlRecebimentosExcluidos.Location = New System.Drawing.Point(24, 375)
        Me.grdControlRecebimentosExcluidos.MainView = Me.grdViewRecebimentosExcluidos
        Me.grdControlRecebimentosExcluidos.Name = "grdControlRecebimentosExcluidos"
        Me.grdControlRecebimentosExcluidos.Size = New System.Drawing.Size(442, 209)
        Me.grdControlRecebimentosExcluidos.TabIndex = 5
        Me.grdControlRecebimentosExcluidos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewRecebimentosExcluidos})
        '
        'grdViewRecebimentosExcluidos
        '
        Me.grdViewRecebimentosExcluidos.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewRecebimentosExcluidos.Appearance.Row.Options.UseFont = True
        Me.grdViewRecebimentosExcluidos.GridControl = Me.grdControlRecebimentosExcluidos
        Me.grdViewRecebimentosExcluidos.Name = "grdViewRecebimentosExcluidos"
        '
        'grdControlCuponsExcluidos
        '
        Me.grdControlCuponsExcluidos.Location = New System.Drawing.Point(24, 143)
        Me.grdControlCuponsExcluidos.MainView = Me.grdViewCuponsExcluidos
        Me.grdControlCuponsExcluidos.Name = "grdControlCuponsExcluidos"
        Me.grdControlCuponsExcluidos.Size = New System.Drawing.Size(976, 228)
        Me.grdControlCuponsExcluidos.TabIndex = 4
        Me.grdControlCuponsExcluidos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCuponsExcluidos})
        '
        'grdViewCuponsExcluidos
        '
        Me.grdViewCuponsExcluidos.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewCuponsExcluidos.Appearance.FooterPanel.Options.UseFont = True
        Me.grdViewCuponsExcluidos.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewCuponsExcluidos.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewCuponsExcluidos.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewCuponsExcluidos.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewCuponsExcluidos.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewCuponsExcluidos.Appearance.Row.Options.UseFont = True
        Me.grdViewCuponsExcluidos.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewCuponsExcluidos.Appearance.ViewCaption.Options.UseFont = True
        Me.grdViewCuponsExcluidos.GridControl = Me.grdControlCuponsExcluidos
        Me.grdViewCuponsExcluidos.Name = "grdViewCuponsExcluidos"
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabGeralControle, Me.LayoutControlItem4})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(1024, 608)
        Me.lcgBase.TextVisible = False
        '
        'tabGeralControle
        '
        Me.tabGeralControle.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tabGeralControle.AppearanceGroup.Options.UseBackColor = True
        Me.tabGeralControle.AppearanceTabPage.HeaderActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tabGeralControle.AppearanceTabPage.HeaderActive.Options.UseBackColor = True
        Me.tabGeralControle.AppearanceTabPage.HeaderDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tabGeralControle.AppearanceTabPage.HeaderDisabled.Options.UseBackColor = True
        Me.tabGeralControle.Location = New System.Drawing.Point(0, 70)
        Me.tabGeralControle.Name = "tabGeralControle"
        Me.tabGeralControle.SelectedTabPage = Me.tabCuponsEmitidos
        Me.tabGeralControle.SelectedTabPageIndex = 0
        Me.tabGeralControle.Size = New System.Drawing.Size(1004, 518)
        Me.tabGeralControle.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabCuponsEmitidos, Me.tabCuponsExcluidos})
        '
        'tabCuponsEmitidos
        '
        Me.tabCuponsEmitidos.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabCuponsEmitidos.AppearanceGroup.Options.UseFont = True
        Me.tabCuponsEmitidos.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabCuponsEmitidos.AppearanceItemCaption.Options.UseFont = True
        Me.tabCuponsEmitidos.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabCuponsEmitidos.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.tabCuponsEmitidos.CaptionImageOptions.Image = My.Resources.Resources.impressao40Col40x40
        Me.tabCuponsEmitidos.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCuponsEmitidos, Me.lciRecebimentosEfetuados, Me.lciProdutosVendidos, Me.lciPos})
        Me.tabCuponsEmitidos.Location = New System.Drawing.Point(0, 0)
        Me.tabCuponsEmitidos.Name = "tabCuponsEmitidos"
        Me.tabCuponsEmitidos.Size = New System.Drawing.Size(980, 445)
        Me.tabCuponsEmitidos.Text = "Cupons Emitidos"
        '
        'lciCuponsEmitidos
        '
        Me.lciCuponsEmitidos.Control = Me.grdControlCupons
        Me.lciCuponsEmitidos.Location = New System.Drawing.Point(444, 0)
        Me.lciCuponsEmitidos.MinSize = New System.Drawing.Size(104, 24)
        Me.lciCuponsEmitidos.Name = "lciCuponsEmitidos"
        Me.lciCuponsEmitidos.Size = New System.Drawing.Size(536, 253)
        Me.lciCuponsEmitidos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCuponsEmitidos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciCuponsEmitidos.TextVisible = False
        '
        'lciRecebimentosEfetuados
        '
        Me.lciRecebimentosEfetuados.Control = Me.grdControlPagamentos
        Me.lciRecebimentosEfetuados.Location = New System.Drawing.Point(0, 253)
        Me.lciRecebimentosEfetuados.MinSize = New System.Drawing.Size(104, 24)
        Me.lciRecebimentosEfetuados.Name = "lciRecebimentosEfetuados"
        Me.lciRecebimentosEfetuados.Size = New System.Drawing.Size(462, 192)
        Me.lciRecebimentosEfetuados.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciRecebimentosEfetuados.TextSize = New System.Drawing.Size(0, 0)
        Me.lciRecebimentosEfetuados.TextVisible = False
        '
        'lciProdutosVendidos
        '
        Me.lciProdutosVendidos.Control = Me.grdControlProdutos
        Me.lciProdutosVendidos.Location = New System.Drawing.Point(462, 253)
        Me.lciProdutosVendidos.MinSize = New System.Drawing.Size(104, 24)
        Me.lciProdutosVendidos.Name = "lciProdutosVendidos"
        Me.lciProdutosVendidos.Size = New System.Drawing.Size(518, 192)
        Me.lciProdutosVendidos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciProdutosVendidos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciProdutosVendidos.TextVisible = False
        '
        'lciPos
        '
        Me.lciPos.Control = Me.grdControlPos
        Me.lciPos.Location = New System.Drawing.Point(0, 0)
        Me.lciPos.MaxSize = New System.Drawing.Size(444, 0)
        Me.lciPos.MinSize = New System.Drawing.Size(444, 24)
        Me.lciPos.Name = "lciPos"
        Me.lciPos.Size = New System.Drawing.Size(444, 253)
        Me.lciPos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPos.Text = "Controle de Pos(PDV)"
        Me.lciPos.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPos.TextSize = New System.Drawing.Size(140, 16)
        '
        'tabCuponsExcluidos
        '
        Me.tabCuponsExcluidos.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabCuponsExcluidos.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.tabCuponsExcluidos.CaptionImageOptions.Image = My.Resources.Resources.FecharRedondoPadrao40x40
        Me.tabCuponsExcluidos.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3})
        Me.tabCuponsExcluidos.Location = New System.Drawing.Point(0, 0)
        Me.tabCuponsExcluidos.Name = "tabCuponsExcluidos"
        Me.tabCuponsExcluidos.Size = New System.Drawing.Size(980, 445)
        Me.tabCuponsExcluidos.Text = "Cupons Excluídos"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlCuponsExcluidos
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(980, 232)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.grdControlRecebimentosExcluidos
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 232)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(446, 213)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.grdControlProdutosExcluidos
        Me.LayoutControlItem3.Location = New System.Drawing.Point(446, 232)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(534, 213)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.GwComboComLinha1
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(204, 70)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(204, 70)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(1004, 70)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Nº Do Caixa"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(140, 13)
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcBaseRodape.Controls.Add(Me.btnFechamentoPos)
        Me.lcBaseRodape.Controls.Add(Me.btnCortesiaNovo)
        Me.lcBaseRodape.Controls.Add(Me.btnPromocaoNovo)
        Me.lcBaseRodape.Controls.Add(Me.btnRepiqueNovo)
        Me.lcBaseRodape.Controls.Add(Me.btnBaixaNovo)
        Me.lcBaseRodape.Controls.Add(Me.btnReciboPenduraNovo)
        Me.lcBaseRodape.Controls.Add(Me.btnReimprimirCancelamentoNovo)
        Me.lcBaseRodape.Controls.Add(Me.btnReimprimirCupomNovo)
        Me.lcBaseRodape.Controls.Add(Me.btnExcluirNovo)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 688)
        Me.lcBaseRodape.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(736, 438, 650, 400))
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcgRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(1024, 80)
        Me.lcBaseRodape.TabIndex = 5
        Me.lcBaseRodape.Text = "LayoutControl1"
        '
        'btnFechamentoPos
        '
        Me.btnFechamentoPos.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFechamentoPos.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnFechamentoPos.Appearance.Options.UseFont = True
        Me.btnFechamentoPos.Appearance.Options.UseForeColor = True
        Me.btnFechamentoPos.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFechamentoPos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFechamentoPos.ImageOptions.Image = My.Resources.Resources.ReimprimirFechamentoPadrao32x32
        Me.btnFechamentoPos.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnFechamentoPos.ImageOptions.ImageToTextIndent = 7
        Me.btnFechamentoPos.Location = New System.Drawing.Point(177, 0)
        Me.btnFechamentoPos.Name = "btnFechamentoPos"
        Me.btnFechamentoPos.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnFechamentoPos.Size = New System.Drawing.Size(70, 80)
        Me.btnFechamentoPos.TabIndex = 12
        Me.btnFechamentoPos.Text = "Fechamento" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pos(Pdv)"
        '
        'btnCortesiaNovo
        '
        Me.btnCortesiaNovo.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCortesiaNovo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnCortesiaNovo.Appearance.Options.UseFont = True
        Me.btnCortesiaNovo.Appearance.Options.UseForeColor = True
        Me.btnCortesiaNovo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnCortesiaNovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCortesiaNovo.ImageOptions.Image = My.Resources.Resources.CadastroClientePadrao32x32
        Me.btnCortesiaNovo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnCortesiaNovo.Location = New System.Drawing.Point(758, 0)
        Me.btnCortesiaNovo.MaximumSize = New System.Drawing.Size(60, 76)
        Me.btnCortesiaNovo.MinimumSize = New System.Drawing.Size(60, 76)
        Me.btnCortesiaNovo.Name = "btnCortesiaNovo"
        Me.btnCortesiaNovo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnCortesiaNovo.Size = New System.Drawing.Size(60, 76)
        Me.btnCortesiaNovo.TabIndex = 11
        Me.btnCortesiaNovo.Text = "Cortesia" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F11)"
        '
        'btnPromocaoNovo
        '
        Me.btnPromocaoNovo.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPromocaoNovo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnPromocaoNovo.Appearance.Options.UseFont = True
        Me.btnPromocaoNovo.Appearance.Options.UseForeColor = True
        Me.btnPromocaoNovo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnPromocaoNovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPromocaoNovo.ImageOptions.Image = My.Resources.Resources.descontoPadrao32x32
        Me.btnPromocaoNovo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnPromocaoNovo.ImageOptions.ImageToTextIndent = 7
        Me.btnPromocaoNovo.Location = New System.Drawing.Point(674, 0)
        Me.btnPromocaoNovo.MaximumSize = New System.Drawing.Size(60, 76)
        Me.btnPromocaoNovo.MinimumSize = New System.Drawing.Size(84, 76)
        Me.btnPromocaoNovo.Name = "btnPromocaoNovo"
        Me.btnPromocaoNovo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnPromocaoNovo.Size = New System.Drawing.Size(84, 76)
        Me.btnPromocaoNovo.TabIndex = 10
        Me.btnPromocaoNovo.Text = "Cupom" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Promoção(F10)"
        '
        'btnRepiqueNovo
        '
        Me.btnRepiqueNovo.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRepiqueNovo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnRepiqueNovo.Appearance.Options.UseFont = True
        Me.btnRepiqueNovo.Appearance.Options.UseForeColor = True
        Me.btnRepiqueNovo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnRepiqueNovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRepiqueNovo.ImageOptions.Image = My.Resources.Resources.ResumoDeComissaoPadrao32x32
        Me.btnRepiqueNovo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnRepiqueNovo.ImageOptions.ImageToTextIndent = 7
        Me.btnRepiqueNovo.Location = New System.Drawing.Point(614, 0)
        Me.btnRepiqueNovo.MaximumSize = New System.Drawing.Size(60, 76)
        Me.btnRepiqueNovo.MinimumSize = New System.Drawing.Size(60, 76)
        Me.btnRepiqueNovo.Name = "btnRepiqueNovo"
        Me.btnRepiqueNovo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnRepiqueNovo.Size = New System.Drawing.Size(60, 76)
        Me.btnRepiqueNovo.TabIndex = 9
        Me.btnRepiqueNovo.Text = "Repique" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        '
        'btnBaixaNovo
        '
        Me.btnBaixaNovo.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBaixaNovo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnBaixaNovo.Appearance.Options.UseFont = True
        Me.btnBaixaNovo.Appearance.Options.UseForeColor = True
        Me.btnBaixaNovo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnBaixaNovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBaixaNovo.ImageOptions.Image = My.Resources.Resources.RecebimentoPadrao
        Me.btnBaixaNovo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnBaixaNovo.ImageOptions.ImageToTextIndent = 7
        Me.btnBaixaNovo.Location = New System.Drawing.Point(554, 0)
        Me.btnBaixaNovo.MaximumSize = New System.Drawing.Size(60, 76)
        Me.btnBaixaNovo.MinimumSize = New System.Drawing.Size(60, 76)
        Me.btnBaixaNovo.Name = "btnBaixaNovo"
        Me.btnBaixaNovo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnBaixaNovo.Size = New System.Drawing.Size(60, 76)
        Me.btnBaixaNovo.TabIndex = 8
        Me.btnBaixaNovo.Text = "Recibo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Baixa(F8)"
        '
        'btnReciboPenduraNovo
        '
        Me.btnReciboPenduraNovo.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReciboPenduraNovo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnReciboPenduraNovo.Appearance.Options.UseFont = True
        Me.btnReciboPenduraNovo.Appearance.Options.UseForeColor = True
        Me.btnReciboPenduraNovo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnReciboPenduraNovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReciboPenduraNovo.ImageOptions.Image = My.Resources.Resources.PenduraPadrao32x32
        Me.btnReciboPenduraNovo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnReciboPenduraNovo.ImageOptions.ImageToTextIndent = 7
        Me.btnReciboPenduraNovo.Location = New System.Drawing.Point(494, 0)
        Me.btnReciboPenduraNovo.MaximumSize = New System.Drawing.Size(60, 76)
        Me.btnReciboPenduraNovo.MinimumSize = New System.Drawing.Size(60, 76)
        Me.btnReciboPenduraNovo.Name = "btnReciboPenduraNovo"
        Me.btnReciboPenduraNovo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnReciboPenduraNovo.Size = New System.Drawing.Size(60, 76)
        Me.btnReciboPenduraNovo.TabIndex = 7
        Me.btnReciboPenduraNovo.Text = "Pendura" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        '
        'btnReimprimirCancelamentoNovo
        '
        Me.btnReimprimirCancelamentoNovo.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReimprimirCancelamentoNovo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnReimprimirCancelamentoNovo.Appearance.Options.UseFont = True
        Me.btnReimprimirCancelamentoNovo.Appearance.Options.UseForeColor = True
        Me.btnReimprimirCancelamentoNovo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnReimprimirCancelamentoNovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReimprimirCancelamentoNovo.ImageOptions.Image = My.Resources.Resources.ReimprimirFechamentoPadrao32x32
        Me.btnReimprimirCancelamentoNovo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnReimprimirCancelamentoNovo.ImageOptions.ImageToTextIndent = 7
        Me.btnReimprimirCancelamentoNovo.Location = New System.Drawing.Point(398, 0)
        Me.btnReimprimirCancelamentoNovo.MaximumSize = New System.Drawing.Size(60, 76)
        Me.btnReimprimirCancelamentoNovo.MinimumSize = New System.Drawing.Size(96, 76)
        Me.btnReimprimirCancelamentoNovo.Name = "btnReimprimirCancelamentoNovo"
        Me.btnReimprimirCancelamentoNovo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnReimprimirCancelamentoNovo.Size = New System.Drawing.Size(96, 76)
        Me.btnReimprimirCancelamentoNovo.TabIndex = 6
        Me.btnReimprimirCancelamentoNovo.Text = "Cancelamento" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        '
        'btnReimprimirCupomNovo
        '
        Me.btnReimprimirCupomNovo.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReimprimirCupomNovo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnReimprimirCupomNovo.Appearance.Options.UseFont = True
        Me.btnReimprimirCupomNovo.Appearance.Options.UseForeColor = True
        Me.btnReimprimirCupomNovo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnReimprimirCupomNovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReimprimirCupomNovo.ImageOptions.Image = My.Resources.Resources.ReimprimirFechamentoPadrao32x32
        Me.btnReimprimirCupomNovo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnReimprimirCupomNovo.ImageOptions.ImageToTextIndent = 7
        Me.btnReimprimirCupomNovo.Location = New System.Drawing.Point(319, 2)
        Me.btnReimprimirCupomNovo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnReimprimirCupomNovo.MaximumSize = New System.Drawing.Size(60, 76)
        Me.btnReimprimirCupomNovo.MinimumSize = New System.Drawing.Size(76, 76)
        Me.btnReimprimirCupomNovo.Name = "btnReimprimirCupomNovo"
        Me.btnReimprimirCupomNovo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnReimprimirCupomNovo.Size = New System.Drawing.Size(76, 76)
        Me.btnReimprimirCupomNovo.TabIndex = 5
        Me.btnReimprimirCupomNovo.Text = "Cupom" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        '
        'btnExcluirNovo
        '
        Me.btnExcluirNovo.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcluirNovo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnExcluirNovo.Appearance.Options.UseFont = True
        Me.btnExcluirNovo.Appearance.Options.UseForeColor = True
        Me.btnExcluirNovo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnExcluirNovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExcluirNovo.ImageOptions.Image = My.Resources.Resources.DeletarPadrao32x32
        Me.btnExcluirNovo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnExcluirNovo.ImageOptions.ImageToTextIndent = 7
        Me.btnExcluirNovo.Location = New System.Drawing.Point(247, 0)
        Me.btnExcluirNovo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExcluirNovo.MaximumSize = New System.Drawing.Size(76, 60)
        Me.btnExcluirNovo.MinimumSize = New System.Drawing.Size(60, 76)
        Me.btnExcluirNovo.Name = "btnExcluirNovo"
        Me.btnExcluirNovo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnExcluirNovo.Size = New System.Drawing.Size(70, 76)
        Me.btnExcluirNovo.TabIndex = 4
        Me.btnExcluirNovo.Text = "Cancelar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cupom(Del)"
        '
        'lcgRodape
        '
        Me.lcgRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgRodape.GroupBordersVisible = False
        Me.lcgRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnExcluir, Me.lciBtnReimprimirCupom, Me.lciEspacoEsquerdo, Me.EmptySpaceItem2, Me.lciReimprimirCancelamento, Me.lciReimprimirPendura, Me.lciReimprimirReciboBaixa, Me.lciReimprimirRepique, Me.lciReimprimirCupomPromocao, Me.lciReimprimirCortesia, Me.lciFechamentoPos})
        Me.lcgRodape.Name = "Root"
        Me.lcgRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgRodape.Size = New System.Drawing.Size(1024, 80)
        Me.lcgRodape.TextVisible = False
        '
        'lciBtnExcluir
        '
        Me.lciBtnExcluir.Control = Me.btnExcluirNovo
        Me.lciBtnExcluir.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.lciBtnExcluir.FillControlToClientArea = False
        Me.lciBtnExcluir.Location = New System.Drawing.Point(247, 0)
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
        'lciBtnReimprimirCupom
        '
        Me.lciBtnReimprimirCupom.Control = Me.btnReimprimirCupomNovo
        Me.lciBtnReimprimirCupom.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.lciBtnReimprimirCupom.FillControlToClientArea = False
        Me.lciBtnReimprimirCupom.Location = New System.Drawing.Point(317, 0)
        Me.lciBtnReimprimirCupom.MaxSize = New System.Drawing.Size(81, 80)
        Me.lciBtnReimprimirCupom.MinSize = New System.Drawing.Size(81, 80)
        Me.lciBtnReimprimirCupom.Name = "lciBtnReimprimirCupom"
        Me.lciBtnReimprimirCupom.Size = New System.Drawing.Size(81, 80)
        Me.lciBtnReimprimirCupom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnReimprimirCupom.Tag = "btn"
        Me.lciBtnReimprimirCupom.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnReimprimirCupom.TextVisible = False
        '
        'lciEspacoEsquerdo
        '
        Me.lciEspacoEsquerdo.AllowHotTrack = False
        Me.lciEspacoEsquerdo.Location = New System.Drawing.Point(0, 0)
        Me.lciEspacoEsquerdo.MinSize = New System.Drawing.Size(100, 20)
        Me.lciEspacoEsquerdo.Name = "lciEspacoEsquerdo"
        Me.lciEspacoEsquerdo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciEspacoEsquerdo.Size = New System.Drawing.Size(177, 80)
        Me.lciEspacoEsquerdo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEspacoEsquerdo.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(818, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(206, 80)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciReimprimirCancelamento
        '
        Me.lciReimprimirCancelamento.Control = Me.btnReimprimirCancelamentoNovo
        Me.lciReimprimirCancelamento.Location = New System.Drawing.Point(398, 0)
        Me.lciReimprimirCancelamento.MaxSize = New System.Drawing.Size(96, 80)
        Me.lciReimprimirCancelamento.MinSize = New System.Drawing.Size(96, 80)
        Me.lciReimprimirCancelamento.Name = "lciReimprimirCancelamento"
        Me.lciReimprimirCancelamento.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciReimprimirCancelamento.Size = New System.Drawing.Size(96, 80)
        Me.lciReimprimirCancelamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciReimprimirCancelamento.Tag = "btn"
        Me.lciReimprimirCancelamento.TextSize = New System.Drawing.Size(0, 0)
        Me.lciReimprimirCancelamento.TextVisible = False
        Me.lciReimprimirCancelamento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciReimprimirPendura
        '
        Me.lciReimprimirPendura.Control = Me.btnReciboPenduraNovo
        Me.lciReimprimirPendura.Location = New System.Drawing.Point(494, 0)
        Me.lciReimprimirPendura.MaxSize = New System.Drawing.Size(60, 80)
        Me.lciReimprimirPendura.MinSize = New System.Drawing.Size(60, 80)
        Me.lciReimprimirPendura.Name = "lciReimprimirPendura"
        Me.lciReimprimirPendura.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciReimprimirPendura.Size = New System.Drawing.Size(60, 80)
        Me.lciReimprimirPendura.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciReimprimirPendura.Tag = "btn"
        Me.lciReimprimirPendura.TextSize = New System.Drawing.Size(0, 0)
        Me.lciReimprimirPendura.TextVisible = False
        '
        'lciReimprimirReciboBaixa
        '
        Me.lciReimprimirReciboBaixa.Control = Me.btnBaixaNovo
        Me.lciReimprimirReciboBaixa.Location = New System.Drawing.Point(554, 0)
        Me.lciReimprimirReciboBaixa.MaxSize = New System.Drawing.Size(60, 80)
        Me.lciReimprimirReciboBaixa.MinSize = New System.Drawing.Size(60, 80)
        Me.lciReimprimirReciboBaixa.Name = "lciReimprimirReciboBaixa"
        Me.lciReimprimirReciboBaixa.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciReimprimirReciboBaixa.Size = New System.Drawing.Size(60, 80)
        Me.lciReimprimirReciboBaixa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciReimprimirReciboBaixa.Tag = "btn"
        Me.lciReimprimirReciboBaixa.TextSize = New System.Drawing.Size(0, 0)
        Me.lciReimprimirReciboBaixa.TextVisible = False
        '
        'lciReimprimirRepique
        '
        Me.lciReimprimirRepique.Control = Me.btnRepiqueNovo
        Me.lciReimprimirRepique.Location = New System.Drawing.Point(614, 0)
        Me.lciReimprimirRepique.MaxSize = New System.Drawing.Size(60, 80)
        Me.lciReimprimirRepique.MinSize = New System.Drawing.Size(60, 80)
        Me.lciReimprimirRepique.Name = "lciReimprimirRepique"
        Me.lciReimprimirRepique.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciReimprimirRepique.Size = New System.Drawing.Size(60, 80)
        Me.lciReimprimirRepique.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciReimprimirRepique.Tag = "btn"
        Me.lciReimprimirRepique.TextSize = New System.Drawing.Size(0, 0)
        Me.lciReimprimirRepique.TextVisible = False
        '
        'lciReimprimirCupomPromocao
        '
        Me.lciReimprimirCupomPromocao.Control = Me.btnPromocaoNovo
        Me.lciReimprimirCupomPromocao.Location = New System.Drawing.Point(674, 0)
        Me.lciReimprimirCupomPromocao.MaxSize = New System.Drawing.Size(84, 80)
        Me.lciReimprimirCupomPromocao.MinSize = New System.Drawing.Size(84, 80)
        Me.lciReimprimirCupomPromocao.Name = "lciReimprimirCupomPromocao"
        Me.lciReimprimirCupomPromocao.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciReimprimirCupomPromocao.Size = New System.Drawing.Size(84, 80)
        Me.lciReimprimirCupomPromocao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciReimprimirCupomPromocao.Tag = "btn"
        Me.lciReimprimirCupomPromocao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciReimprimirCupomPromocao.TextVisible = False
        '
        'lciReimprimirCortesia
        '
        Me.lciReimprimirCortesia.Control = Me.btnCortesiaNovo
        Me.lciReimprimirCortesia.Location = New System.Drawing.Point(758, 0)
        Me.lciReimprimirCortesia.MaxSize = New System.Drawing.Size(60, 80)
        Me.lciReimprimirCortesia.MinSize = New System.Drawing.Size(60, 80)
        Me.lciReimprimirCortesia.Name = "lciReimprimirCortesia"
        Me.lciReimprimirCortesia.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciReimprimirCortesia.Size = New System.Drawing.Size(60, 80)
        Me.lciReimprimirCortesia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciReimprimirCortesia.Tag = "btn"
        Me.lciReimprimirCortesia.TextSize = New System.Drawing.Size(0, 0)
        Me.lciReimprimirCortesia.TextVisible = False
        '
        'lciFechamentoPos
        '
        Me.lciFechamentoPos.Control = Me.btnFechamentoPos
        Me.lciFechamentoPos.Location = New System.Drawing.Point(177, 0)
        Me.lciFechamentoPos.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciFechamentoPos.MinSize = New System.Drawing.Size(70, 80)
        Me.lciFechamentoPos.Name = "lciFechamentoPos"
        Me.lciFechamentoPos.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciFechamentoPos.Size = New System.Drawing.Size(70, 80)
        Me.lciFechamentoPos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFechamentoPos.Tag = "btn"
        Me.lciFechamentoPos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFechamentoPos.TextVisible = False
        Me.lciFechamentoPos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcBaseTitulo
        '
        Me.lcBaseTitulo.AllowCustomization = False
        Me.lcBaseTitulo.BackColor = System.Drawing.Color.White
        Me.lcBaseTitulo.Controls.Add(Me.btnFechar)
        Me.lcBaseTitulo.Controls.Add(Me.lblTitulo)
        Me.lcBaseTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseTitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseTitulo.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseTitulo.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseTitulo.Name = "lcBaseTitulo"
        Me.lcBaseTitulo.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1190, 0, 650, 400))
        Me.lcBaseTitulo.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseTitulo.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseTitulo.Root = Me.lcgTitulo
        Me.lcBaseTitulo.Size = New System.Drawing.Size(1024, 80)
        Me.lcBaseTitulo.TabIndex = 6
        Me.lcBaseTitulo.Text = "LayoutControl1"
        '
        'btnFechar
        '
        Me.btnFechar.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFechar.Appearance.Options.UseFont = True
        Me.btnFechar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFechar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFechar.ImageOptions.Image = My.Resources.Resources.fecharForm40x40
        Me.btnFechar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnFechar.Location = New System.Drawing.Point(964, 0)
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
        Me.lblTitulo.ImageOptions.Image = My.Resources.Resources.TituloDesconto
        Me.lblTitulo.Location = New System.Drawing.Point(-2, 0)
        Me.lblTitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(966, 80)
        Me.lblTitulo.TabIndex = 4
        Me.lblTitulo.Text = "  Cupons"
        '
        'lcgTitulo
        '
        Me.lcgTitulo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgTitulo.GroupBordersVisible = False
        Me.lcgTitulo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTitulo, Me.lciBtnFechar})
        Me.lcgTitulo.Name = "Root"
        Me.lcgTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgTitulo.Size = New System.Drawing.Size(1024, 80)
        Me.lcgTitulo.TextVisible = False
        '
        'lciTitulo
        '
        Me.lciTitulo.Control = Me.lblTitulo
        Me.lciTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciTitulo.MinSize = New System.Drawing.Size(70, 17)
        Me.lciTitulo.Name = "lciTitulo"
        Me.lciTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(-2, 0, 0, 0)
        Me.lciTitulo.Size = New System.Drawing.Size(964, 80)
        Me.lciTitulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTitulo.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.Location = New System.Drawing.Point(964, 0)
        Me.lciBtnFechar.MaxSize = New System.Drawing.Size(60, 80)
        Me.lciBtnFechar.MinSize = New System.Drawing.Size(60, 80)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(60, 80)
        Me.lciBtnFechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'frm_cupons_emitidos
        '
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
        Me.Name = "frm_cupons_emitidos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cupons Recebidos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlPos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPagamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPagamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlCupons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCupons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutosExcluidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosExcluidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlRecebimentosExcluidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewRecebimentosExcluidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlCuponsExcluidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCuponsExcluidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabGeralControle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabCuponsEmitidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCuponsEmitidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRecebimentosEfetuados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciProdutosVendidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabCuponsExcluidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnExcluir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnReimprimirCupom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEspacoEsquerdo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciReimprimirCancelamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciReimprimirPendura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciReimprimirReciboBaixa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciReimprimirRepique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciReimprimirCupomPromocao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciReimprimirCortesia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFechamentoPos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseTitulo.ResumeLayout(False)
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
