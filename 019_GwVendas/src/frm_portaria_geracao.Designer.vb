<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_portaria_geracao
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_portaria_geracao))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.gwTxtQuantidade = New GwTextComLinha()
        Me.gwTxtCodigo = New GwTextComLinha()
        Me.gwTxtLimiteConsumo = New GwTextComLinha()
        Me.gwTxtFinal = New GwTextComLinha()
        Me.gwTxtInicio = New GwTextComLinha()
        Me.pcTeclado = New DevExpress.XtraEditors.PanelControl()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlCartoes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCartoes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblUnidade = New DevExpress.XtraEditors.LabelControl()
        Me.lblValorUnitario = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescricao = New DevExpress.XtraEditors.LabelControl()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCartao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciProdutos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTeclado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDescricao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciUnitario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciUnd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtInicio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtFinal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtLimiteConsumo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnExcluirSequencia = New GwContoles.GwBotoesRodape()
        Me.btnExcluirProduto = New GwContoles.GwBotoesRodape()
        Me.btnProcura = New GwContoles.GwBotoesRodape()
        Me.btnNovo = New GwContoles.GwBotoesRodape()
        Me.btnConfirma = New GwContoles.GwBotoesRodape()
        Me.lcBaseGrpRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnNovo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnProcura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnExcluirProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.espacoEsquerdo = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcBaseCabecalho = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New GwBotaoMenuFechar()
        Me.lblTitulo = New GwTituloSuperiorBranco()
        Me.lcBaseGrpCabecalho = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciLblTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlCartoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCartoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDescricao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciUnitario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciUnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtInicio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtFinal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtLimiteConsumo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcBaseGrpRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnProcura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnExcluirProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEsquerdo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseCabecalho.SuspendLayout()
        CType(Me.lcBaseGrpCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.gwTxtQuantidade)
        Me.lcBase.Controls.Add(Me.gwTxtCodigo)
        Me.lcBase.Controls.Add(Me.gwTxtLimiteConsumo)
        Me.lcBase.Controls.Add(Me.gwTxtFinal)
        Me.lcBase.Controls.Add(Me.gwTxtInicio)
        Me.lcBase.Controls.Add(Me.pcTeclado)
        Me.lcBase.Controls.Add(Me.grdControlProdutos)
        Me.lcBase.Controls.Add(Me.grdControlCartoes)
        Me.lcBase.Controls.Add(Me.lblUnidade)
        Me.lcBase.Controls.Add(Me.lblValorUnitario)
        Me.lcBase.Controls.Add(Me.lblDescricao)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1063, 454, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1008, 570)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'gwTxtQuantidade
        '
        Me.gwTxtQuantidade.BackColor = System.Drawing.Color.White
        Me.gwTxtQuantidade.Location = New System.Drawing.Point(508, 35)
        Me.gwTxtQuantidade.Margin = New System.Windows.Forms.Padding(0)
        Me.gwTxtQuantidade.MaximumSize = New System.Drawing.Size(112, 50)
        Me.gwTxtQuantidade.MinimumSize = New System.Drawing.Size(112, 50)
        Me.gwTxtQuantidade.Name = "gwTxtQuantidade"
        Me.gwTxtQuantidade.Size = New System.Drawing.Size(112, 50)
        Me.gwTxtQuantidade.TabIndex = 19
        '
        'gwTxtCodigo
        '
        Me.gwTxtCodigo.BackColor = System.Drawing.Color.White
        Me.gwTxtCodigo.Location = New System.Drawing.Point(290, 35)
        Me.gwTxtCodigo.Margin = New System.Windows.Forms.Padding(0)
        Me.gwTxtCodigo.MaximumSize = New System.Drawing.Size(0, 50)
        Me.gwTxtCodigo.MinimumSize = New System.Drawing.Size(50, 50)
        Me.gwTxtCodigo.Name = "gwTxtCodigo"
        Me.gwTxtCodigo.Size = New System.Drawing.Size(214, 50)
        Me.gwTxtCodigo.TabIndex = 18
        '
        'gwTxtLimiteConsumo
        '
        Me.gwTxtLimiteConsumo.BackColor = System.Drawing.Color.White
        Me.gwTxtLimiteConsumo.Location = New System.Drawing.Point(25, 201)
        Me.gwTxtLimiteConsumo.Margin = New System.Windows.Forms.Padding(0)
        Me.gwTxtLimiteConsumo.MaximumSize = New System.Drawing.Size(0, 50)
        Me.gwTxtLimiteConsumo.MinimumSize = New System.Drawing.Size(50, 50)
        Me.gwTxtLimiteConsumo.Name = "gwTxtLimiteConsumo"
        Me.gwTxtLimiteConsumo.Size = New System.Drawing.Size(238, 50)
        Me.gwTxtLimiteConsumo.TabIndex = 17
        '
        'gwTxtFinal
        '
        Me.gwTxtFinal.BackColor = System.Drawing.Color.White
        Me.gwTxtFinal.Location = New System.Drawing.Point(25, 115)
        Me.gwTxtFinal.Margin = New System.Windows.Forms.Padding(0)
        Me.gwTxtFinal.MaximumSize = New System.Drawing.Size(0, 50)
        Me.gwTxtFinal.MinimumSize = New System.Drawing.Size(50, 50)
        Me.gwTxtFinal.Name = "gwTxtFinal"
        Me.gwTxtFinal.Size = New System.Drawing.Size(238, 50)
        Me.gwTxtFinal.TabIndex = 16
        '
        'gwTxtInicio
        '
        Me.gwTxtInicio.BackColor = System.Drawing.Color.White
        Me.gwTxtInicio.Location = New System.Drawing.Point(25, 33)
        Me.gwTxtInicio.Margin = New System.Windows.Forms.Padding(0)
        Me.gwTxtInicio.MaximumSize = New System.Drawing.Size(0, 50)
        Me.gwTxtInicio.MinimumSize = New System.Drawing.Size(50, 50)
        Me.gwTxtInicio.Name = "gwTxtInicio"
        Me.gwTxtInicio.Size = New System.Drawing.Size(238, 50)
        Me.gwTxtInicio.TabIndex = 15
        '
        'pcTeclado
        '
        Me.pcTeclado.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcTeclado.Location = New System.Drawing.Point(25, 260)
        Me.pcTeclado.Name = "pcTeclado"
        Me.pcTeclado.Size = New System.Drawing.Size(238, 224)
        Me.pcTeclado.TabIndex = 14
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(288, 325)
        Me.grdControlProdutos.MainView = Me.grdViewProdutos
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(720, 245)
        Me.grdControlProdutos.TabIndex = 6
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutos})
        '
        'grdViewProdutos
        '
        Me.grdViewProdutos.GridControl = Me.grdControlProdutos
        Me.grdViewProdutos.Name = "grdViewProdutos"
        '
        'grdControlCartoes
        '
        Me.grdControlCartoes.Location = New System.Drawing.Point(288, 166)
        Me.grdControlCartoes.MainView = Me.grdViewCartoes
        Me.grdControlCartoes.Name = "grdControlCartoes"
        Me.grdControlCartoes.Size = New System.Drawing.Size(720, 159)
        Me.grdControlCartoes.TabIndex = 5
        Me.grdControlCartoes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCartoes})
        '
        'grdViewCartoes
        '
        Me.grdViewCartoes.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.grdViewCartoes.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.grdViewCartoes.GridControl = Me.grdControlCartoes
        Me.grdViewCartoes.Name = "grdViewCartoes"
        '
        'lblUnidade
        '
        Me.lblUnidade.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnidade.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.lblUnidade.Appearance.Options.UseFont = True
        Me.lblUnidade.Appearance.Options.UseForeColor = True
        Me.lblUnidade.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblUnidade.Location = New System.Drawing.Point(906, 98)
        Me.lblUnidade.Name = "lblUnidade"
        Me.lblUnidade.Size = New System.Drawing.Size(100, 66)
        Me.lblUnidade.TabIndex = 11
        '
        'lblValorUnitario
        '
        Me.lblValorUnitario.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorUnitario.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.lblValorUnitario.Appearance.Options.UseFont = True
        Me.lblValorUnitario.Appearance.Options.UseForeColor = True
        Me.lblValorUnitario.Appearance.Options.UseTextOptions = True
        Me.lblValorUnitario.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblValorUnitario.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblValorUnitario.Location = New System.Drawing.Point(782, 98)
        Me.lblValorUnitario.Name = "lblValorUnitario"
        Me.lblValorUnitario.Size = New System.Drawing.Size(120, 66)
        Me.lblValorUnitario.TabIndex = 10
        '
        'lblDescricao
        '
        Me.lblDescricao.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricao.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.lblDescricao.Appearance.Options.UseFont = True
        Me.lblDescricao.Appearance.Options.UseForeColor = True
        Me.lblDescricao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblDescricao.Location = New System.Drawing.Point(290, 98)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Size = New System.Drawing.Size(488, 66)
        Me.lblDescricao.TabIndex = 9
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCartao, Me.lciProdutos, Me.lciTeclado, Me.lciDescricao, Me.lciUnitario, Me.lciUnd, Me.lciTxtInicio, Me.lciTxtFinal, Me.lciTxtLimiteConsumo, Me.LayoutControlItem6, Me.LayoutControlItem7})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 10, 0)
        Me.lcgBase.Size = New System.Drawing.Size(1008, 570)
        Me.lcgBase.TextVisible = False
        '
        'lciCartao
        '
        Me.lciCartao.Control = Me.grdControlCartoes
        Me.lciCartao.Location = New System.Drawing.Point(288, 156)
        Me.lciCartao.MinSize = New System.Drawing.Size(104, 24)
        Me.lciCartao.Name = "lciCartao"
        Me.lciCartao.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciCartao.Size = New System.Drawing.Size(720, 159)
        Me.lciCartao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCartao.Text = "Cartões"
        Me.lciCartao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciCartao.TextVisible = False
        '
        'lciProdutos
        '
        Me.lciProdutos.Control = Me.grdControlProdutos
        Me.lciProdutos.Location = New System.Drawing.Point(288, 315)
        Me.lciProdutos.MinSize = New System.Drawing.Size(104, 24)
        Me.lciProdutos.Name = "lciProdutos"
        Me.lciProdutos.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciProdutos.Size = New System.Drawing.Size(720, 245)
        Me.lciProdutos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciProdutos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciProdutos.TextVisible = False
        '
        'lciTeclado
        '
        Me.lciTeclado.Control = Me.pcTeclado
        Me.lciTeclado.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciTeclado.Location = New System.Drawing.Point(0, 250)
        Me.lciTeclado.MaxSize = New System.Drawing.Size(288, 224)
        Me.lciTeclado.MinSize = New System.Drawing.Size(288, 224)
        Me.lciTeclado.Name = "lciTeclado"
        Me.lciTeclado.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 25, 0, 0)
        Me.lciTeclado.Size = New System.Drawing.Size(288, 310)
        Me.lciTeclado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTeclado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTeclado.TextVisible = False
        '
        'lciDescricao
        '
        Me.lciDescricao.Control = Me.lblDescricao
        Me.lciDescricao.Location = New System.Drawing.Point(288, 86)
        Me.lciDescricao.MaxSize = New System.Drawing.Size(0, 70)
        Me.lciDescricao.MinSize = New System.Drawing.Size(4, 70)
        Me.lciDescricao.Name = "lciDescricao"
        Me.lciDescricao.Size = New System.Drawing.Size(492, 70)
        Me.lciDescricao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDescricao.Text = "Descricao"
        Me.lciDescricao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDescricao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciDescricao.TextVisible = False
        '
        'lciUnitario
        '
        Me.lciUnitario.Control = Me.lblValorUnitario
        Me.lciUnitario.Location = New System.Drawing.Point(780, 86)
        Me.lciUnitario.MaxSize = New System.Drawing.Size(124, 70)
        Me.lciUnitario.MinSize = New System.Drawing.Size(124, 70)
        Me.lciUnitario.Name = "lciUnitario"
        Me.lciUnitario.Size = New System.Drawing.Size(124, 70)
        Me.lciUnitario.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciUnitario.Text = "Valor Unitário"
        Me.lciUnitario.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciUnitario.TextSize = New System.Drawing.Size(0, 0)
        Me.lciUnitario.TextVisible = False
        '
        'lciUnd
        '
        Me.lciUnd.Control = Me.lblUnidade
        Me.lciUnd.Location = New System.Drawing.Point(904, 86)
        Me.lciUnd.MaxSize = New System.Drawing.Size(104, 0)
        Me.lciUnd.MinSize = New System.Drawing.Size(104, 35)
        Me.lciUnd.Name = "lciUnd"
        Me.lciUnd.Size = New System.Drawing.Size(104, 70)
        Me.lciUnd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciUnd.Text = "Und"
        Me.lciUnd.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciUnd.TextSize = New System.Drawing.Size(0, 0)
        Me.lciUnd.TextVisible = False
        '
        'lciTxtInicio
        '
        Me.lciTxtInicio.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTxtInicio.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciTxtInicio.AppearanceItemCaption.Options.UseFont = True
        Me.lciTxtInicio.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTxtInicio.Control = Me.gwTxtInicio
        Me.lciTxtInicio.Location = New System.Drawing.Point(0, 0)
        Me.lciTxtInicio.MaxSize = New System.Drawing.Size(288, 82)
        Me.lciTxtInicio.MinSize = New System.Drawing.Size(288, 82)
        Me.lciTxtInicio.Name = "lciTxtInicio"
        Me.lciTxtInicio.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 25, 0, 0)
        Me.lciTxtInicio.Size = New System.Drawing.Size(288, 82)
        Me.lciTxtInicio.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtInicio.Text = "Inicio"
        Me.lciTxtInicio.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciTxtInicio.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtInicio.TextSize = New System.Drawing.Size(150, 18)
        Me.lciTxtInicio.TextToControlDistance = 5
        '
        'lciTxtFinal
        '
        Me.lciTxtFinal.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTxtFinal.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciTxtFinal.AppearanceItemCaption.Options.UseFont = True
        Me.lciTxtFinal.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTxtFinal.Control = Me.gwTxtFinal
        Me.lciTxtFinal.Location = New System.Drawing.Point(0, 82)
        Me.lciTxtFinal.MaxSize = New System.Drawing.Size(0, 86)
        Me.lciTxtFinal.MinSize = New System.Drawing.Size(98, 86)
        Me.lciTxtFinal.Name = "lciTxtFinal"
        Me.lciTxtFinal.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 25, 0, 0)
        Me.lciTxtFinal.Size = New System.Drawing.Size(288, 86)
        Me.lciTxtFinal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtFinal.Text = "Final"
        Me.lciTxtFinal.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciTxtFinal.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtFinal.TextSize = New System.Drawing.Size(150, 18)
        Me.lciTxtFinal.TextToControlDistance = 5
        '
        'lciTxtLimiteConsumo
        '
        Me.lciTxtLimiteConsumo.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTxtLimiteConsumo.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciTxtLimiteConsumo.AppearanceItemCaption.Options.UseFont = True
        Me.lciTxtLimiteConsumo.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTxtLimiteConsumo.Control = Me.gwTxtLimiteConsumo
        Me.lciTxtLimiteConsumo.Location = New System.Drawing.Point(0, 168)
        Me.lciTxtLimiteConsumo.MaxSize = New System.Drawing.Size(0, 82)
        Me.lciTxtLimiteConsumo.MinSize = New System.Drawing.Size(94, 82)
        Me.lciTxtLimiteConsumo.Name = "lciTxtLimiteConsumo"
        Me.lciTxtLimiteConsumo.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 25, 0, 0)
        Me.lciTxtLimiteConsumo.Size = New System.Drawing.Size(288, 82)
        Me.lciTxtLimiteConsumo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtLimiteConsumo.Text = "Limite de Consumo"
        Me.lciTxtLimiteConsumo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciTxtLimiteConsumo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtLimiteConsumo.TextSize = New System.Drawing.Size(150, 18)
        Me.lciTxtLimiteConsumo.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem6.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem6.Control = Me.gwTxtCodigo
        Me.LayoutControlItem6.Location = New System.Drawing.Point(288, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(218, 86)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(218, 86)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(218, 86)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Código (F2 - Procura)"
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(150, 18)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem7.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem7.Control = Me.gwTxtQuantidade
        Me.LayoutControlItem7.Location = New System.Drawing.Point(506, 0)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(154, 76)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(502, 86)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Quantidade"
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(150, 18)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.Controls.Add(Me.btnExcluirSequencia)
        Me.lcBaseRodape.Controls.Add(Me.btnExcluirProduto)
        Me.lcBaseRodape.Controls.Add(Me.btnProcura)
        Me.lcBaseRodape.Controls.Add(Me.btnNovo)
        Me.lcBaseRodape.Controls.Add(Me.btnConfirma)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 650)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcBaseGrpRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(1008, 80)
        Me.lcBaseRodape.TabIndex = 5
        Me.lcBaseRodape.Text = "LayoutControl1"
        '
        'btnExcluirSequencia
        '
        Me.btnExcluirSequencia.AllowFocus = False
        Me.btnExcluirSequencia.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnExcluirSequencia.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnExcluirSequencia.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnExcluirSequencia.Appearance.Options.UseBackColor = True
        Me.btnExcluirSequencia.Appearance.Options.UseFont = True
        Me.btnExcluirSequencia.Appearance.Options.UseForeColor = True
        Me.btnExcluirSequencia.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnExcluirSequencia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExcluirSequencia.ImageOptions.Image = My.Resources.Resources.DeletarPadrao32x32
        Me.btnExcluirSequencia.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnExcluirSequencia.ImageOptions.ImageToTextIndent = 7
        Me.btnExcluirSequencia.Location = New System.Drawing.Point(684, 0)
        Me.btnExcluirSequencia.MaximumSize = New System.Drawing.Size(80, 80)
        Me.btnExcluirSequencia.MinimumSize = New System.Drawing.Size(80, 80)
        Me.btnExcluirSequencia.Name = "btnExcluirSequencia"
        Me.btnExcluirSequencia.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnExcluirSequencia.Size = New System.Drawing.Size(80, 80)
        Me.btnExcluirSequencia.TabIndex = 8
        Me.btnExcluirSequencia.Text = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sequência(F12)"
        '
        'btnExcluirProduto
        '
        Me.btnExcluirProduto.AllowFocus = False
        Me.btnExcluirProduto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnExcluirProduto.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnExcluirProduto.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnExcluirProduto.Appearance.Options.UseBackColor = True
        Me.btnExcluirProduto.Appearance.Options.UseFont = True
        Me.btnExcluirProduto.Appearance.Options.UseForeColor = True
        Me.btnExcluirProduto.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnExcluirProduto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExcluirProduto.ImageOptions.Image = My.Resources.Resources.DeletarPadrao32x32
        Me.btnExcluirProduto.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnExcluirProduto.ImageOptions.ImageToTextIndent = 7
        Me.btnExcluirProduto.Location = New System.Drawing.Point(491, 0)
        Me.btnExcluirProduto.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnExcluirProduto.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnExcluirProduto.Name = "btnExcluirProduto"
        Me.btnExcluirProduto.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnExcluirProduto.Size = New System.Drawing.Size(70, 80)
        Me.btnExcluirProduto.TabIndex = 7
        Me.btnExcluirProduto.Text = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Produto(F8)"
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
        Me.btnProcura.ImageOptions.Image = My.Resources.Resources.ConsutarProdutosPadrao32x32
        Me.btnProcura.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnProcura.ImageOptions.ImageToTextIndent = 7
        Me.btnProcura.Location = New System.Drawing.Point(404, 0)
        Me.btnProcura.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnProcura.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnProcura.Name = "btnProcura"
        Me.btnProcura.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnProcura.Size = New System.Drawing.Size(70, 80)
        Me.btnProcura.TabIndex = 6
        Me.btnProcura.Text = "Procurar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F2)"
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
        Me.btnNovo.ImageOptions.Image = My.Resources.Resources.novoPadrao32x32
        Me.btnNovo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnNovo.ImageOptions.ImageToTextIndent = 7
        Me.btnNovo.Location = New System.Drawing.Point(334, 0)
        Me.btnNovo.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnNovo.Size = New System.Drawing.Size(70, 80)
        Me.btnNovo.TabIndex = 5
        Me.btnNovo.Text = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        '
        'btnConfirma
        '
        Me.btnConfirma.AllowFocus = False
        Me.btnConfirma.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnConfirma.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnConfirma.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnConfirma.Appearance.Options.UseBackColor = True
        Me.btnConfirma.Appearance.Options.UseFont = True
        Me.btnConfirma.Appearance.Options.UseForeColor = True
        Me.btnConfirma.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnConfirma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfirma.ImageOptions.Image = My.Resources.Resources.finalizaPadrao32x32
        Me.btnConfirma.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnConfirma.ImageOptions.ImageToTextIndent = 7
        Me.btnConfirma.Location = New System.Drawing.Point(594, 0)
        Me.btnConfirma.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnConfirma.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnConfirma.Name = "btnConfirma"
        Me.btnConfirma.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnConfirma.Size = New System.Drawing.Size(70, 80)
        Me.btnConfirma.TabIndex = 4
        Me.btnConfirma.Text = "Confirma" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        '
        'lcBaseGrpRodape
        '
        Me.lcBaseGrpRodape.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcBaseGrpRodape.AppearanceGroup.Options.UseBackColor = True
        Me.lcBaseGrpRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcBaseGrpRodape.GroupBordersVisible = False
        Me.lcBaseGrpRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.lciBtnNovo, Me.lciBtnProcura, Me.lciBtnExcluirProduto, Me.LayoutControlItem5, Me.espacoEsquerdo, Me.EmptySpaceItem3})
        Me.lcBaseGrpRodape.Name = "lcBaseGrpRodape"
        Me.lcBaseGrpRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcBaseGrpRodape.Size = New System.Drawing.Size(1008, 80)
        Me.lcBaseGrpRodape.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnConfirma
        Me.LayoutControlItem1.Location = New System.Drawing.Point(594, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(90, 80)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'lciBtnNovo
        '
        Me.lciBtnNovo.Control = Me.btnNovo
        Me.lciBtnNovo.Location = New System.Drawing.Point(334, 0)
        Me.lciBtnNovo.Name = "lciBtnNovo"
        Me.lciBtnNovo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnNovo.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnNovo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnNovo.TextVisible = False
        '
        'lciBtnProcura
        '
        Me.lciBtnProcura.Control = Me.btnProcura
        Me.lciBtnProcura.Location = New System.Drawing.Point(404, 0)
        Me.lciBtnProcura.Name = "lciBtnProcura"
        Me.lciBtnProcura.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnProcura.Size = New System.Drawing.Size(87, 80)
        Me.lciBtnProcura.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnProcura.TextVisible = False
        '
        'lciBtnExcluirProduto
        '
        Me.lciBtnExcluirProduto.Control = Me.btnExcluirProduto
        Me.lciBtnExcluirProduto.Location = New System.Drawing.Point(491, 0)
        Me.lciBtnExcluirProduto.Name = "lciBtnExcluirProduto"
        Me.lciBtnExcluirProduto.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnExcluirProduto.Size = New System.Drawing.Size(103, 80)
        Me.lciBtnExcluirProduto.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnExcluirProduto.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnExcluirSequencia
        Me.LayoutControlItem5.Location = New System.Drawing.Point(684, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(122, 80)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'espacoEsquerdo
        '
        Me.espacoEsquerdo.AllowHotTrack = False
        Me.espacoEsquerdo.Location = New System.Drawing.Point(0, 0)
        Me.espacoEsquerdo.MinSize = New System.Drawing.Size(104, 24)
        Me.espacoEsquerdo.Name = "espacoEsquerdo"
        Me.espacoEsquerdo.Size = New System.Drawing.Size(334, 80)
        Me.espacoEsquerdo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.espacoEsquerdo.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(806, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(202, 80)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcBaseCabecalho
        '
        Me.lcBaseCabecalho.AllowCustomization = False
        Me.lcBaseCabecalho.Controls.Add(Me.btnFechar)
        Me.lcBaseCabecalho.Controls.Add(Me.lblTitulo)
        Me.lcBaseCabecalho.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseCabecalho.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseCabecalho.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.Name = "lcBaseCabecalho"
        Me.lcBaseCabecalho.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseCabecalho.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseCabecalho.Root = Me.lcBaseGrpCabecalho
        Me.lcBaseCabecalho.Size = New System.Drawing.Size(1008, 80)
        Me.lcBaseCabecalho.TabIndex = 6
        Me.lcBaseCabecalho.Text = "LayoutControl1"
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
        'lblTitulo
        '
        Me.lblTitulo.BackColor = System.Drawing.Color.White
        Me.lblTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(938, 80)
        Me.lblTitulo.TabIndex = 4
        Me.lblTitulo.Tag = "  Título"
        '
        'lcBaseGrpCabecalho
        '
        Me.lcBaseGrpCabecalho.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcBaseGrpCabecalho.GroupBordersVisible = False
        Me.lcBaseGrpCabecalho.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciLblTitulo, Me.lciBtnFechar})
        Me.lcBaseGrpCabecalho.Name = "lcBaseGrpCabecalho"
        Me.lcBaseGrpCabecalho.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcBaseGrpCabecalho.Size = New System.Drawing.Size(1008, 80)
        Me.lcBaseGrpCabecalho.TextVisible = False
        '
        'lciLblTitulo
        '
        Me.lciLblTitulo.Control = Me.lblTitulo
        Me.lciLblTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciLblTitulo.Name = "lciLblTitulo"
        Me.lciLblTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciLblTitulo.Size = New System.Drawing.Size(938, 80)
        Me.lciLblTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblTitulo.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.Location = New System.Drawing.Point(938, 0)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'frm_portaria_geracao
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseCabecalho)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_portaria_geracao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Geração de Cartão"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlCartoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCartoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCartao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDescricao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciUnitario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciUnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtInicio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtFinal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtLimiteConsumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcBaseGrpRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnProcura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnExcluirProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEsquerdo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseCabecalho.ResumeLayout(False)
        CType(Me.lcBaseGrpCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents pcTeclado As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grdControlProdutos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlCartoes As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewCartoes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblUnidade As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblValorUnitario As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDescricao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciDescricao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciUnitario As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciUnd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCartao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciProdutos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTeclado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcBaseGrpRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnExcluirSequencia As GwContoles.GwBotoesRodape
    Friend WithEvents btnExcluirProduto As GwContoles.GwBotoesRodape
    Friend WithEvents btnProcura As GwContoles.GwBotoesRodape
    Friend WithEvents btnNovo As GwContoles.GwBotoesRodape
    Friend WithEvents btnConfirma As GwContoles.GwBotoesRodape
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnNovo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnProcura As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnExcluirProduto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents espacoEsquerdo As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents gwTxtInicio As GwTextComLinha
    Friend WithEvents lciTxtInicio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gwTxtLimiteConsumo As GwTextComLinha
    Friend WithEvents gwTxtFinal As GwTextComLinha
    Friend WithEvents lciTxtFinal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTxtLimiteConsumo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gwTxtCodigo As GwTextComLinha
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gwTxtQuantidade As GwTextComLinha
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseCabecalho As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcBaseGrpCabecalho As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblTitulo As GwTituloSuperiorBranco
    Friend WithEvents lciLblTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFechar As GwBotaoMenuFechar
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
End Class
