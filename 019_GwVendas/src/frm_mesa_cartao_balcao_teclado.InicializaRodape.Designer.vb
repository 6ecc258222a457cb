Partial Class frm_mesa_cartao_balcao_teclado
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciMesa
        '
        Me.lciMesa.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciMesa.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciMesa.AppearanceItemCaption.Options.UseFont = True
        Me.lciMesa.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciMesa.Control = Me.pnlTxtMesa
        Me.lciMesa.Location = New System.Drawing.Point(0, 277)
        Me.lciMesa.MaxSize = New System.Drawing.Size(315, 80)
        Me.lciMesa.MinSize = New System.Drawing.Size(315, 80)
        Me.lciMesa.Name = "lciMesa"
        Me.lciMesa.Padding = New DevExpress.XtraLayout.Utils.Padding(30, 0, 0, 0)
        Me.lciMesa.Size = New System.Drawing.Size(345, 80)
        Me.lciMesa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMesa.Text = "Mesa"
        Me.lciMesa.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciMesa.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciMesa.TextSize = New System.Drawing.Size(96, 18)
        Me.lciMesa.TextToControlDistance = 5
        '
        'lciEntregarNaMesa
        '
        Me.lciEntregarNaMesa.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciEntregarNaMesa.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciEntregarNaMesa.AppearanceItemCaption.Options.UseFont = True
        Me.lciEntregarNaMesa.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciEntregarNaMesa.Control = Me.pnlEntregarNaMesa
        Me.lciEntregarNaMesa.Location = New System.Drawing.Point(0, 357)
        Me.lciEntregarNaMesa.MaxSize = New System.Drawing.Size(315, 80)
        Me.lciEntregarNaMesa.MinSize = New System.Drawing.Size(315, 80)
        Me.lciEntregarNaMesa.Name = "lciEntregarNaMesa"
        Me.lciEntregarNaMesa.Padding = New DevExpress.XtraLayout.Utils.Padding(30, 0, 0, 0)
        Me.lciEntregarNaMesa.Size = New System.Drawing.Size(345, 80)
        Me.lciEntregarNaMesa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEntregarNaMesa.Text = "Entregar na Mesa"
        Me.lciEntregarNaMesa.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciEntregarNaMesa.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciEntregarNaMesa.TextSize = New System.Drawing.Size(96, 18)
        Me.lciEntregarNaMesa.TextToControlDistance = 5
        '
        'lciPosicaoMesa
        '
        Me.lciPosicaoMesa.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciPosicaoMesa.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciPosicaoMesa.AppearanceItemCaption.Options.UseFont = True
        Me.lciPosicaoMesa.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciPosicaoMesa.Control = Me.pnlTxtPosicao
        Me.lciPosicaoMesa.Location = New System.Drawing.Point(0, 437)
        Me.lciPosicaoMesa.MaxSize = New System.Drawing.Size(315, 80)
        Me.lciPosicaoMesa.MinSize = New System.Drawing.Size(315, 80)
        Me.lciPosicaoMesa.Name = "lciPosicaoMesa"
        Me.lciPosicaoMesa.Padding = New DevExpress.XtraLayout.Utils.Padding(30, 0, 0, 0)
        Me.lciPosicaoMesa.Size = New System.Drawing.Size(345, 80)
        Me.lciPosicaoMesa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPosicaoMesa.Text = "Posição"
        Me.lciPosicaoMesa.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciPosicaoMesa.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciPosicaoMesa.TextSize = New System.Drawing.Size(96, 18)
        Me.lciPosicaoMesa.TextToControlDistance = 5
        '
        'lciAtendente
        '
        Me.lciAtendente.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciAtendente.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciAtendente.AppearanceItemCaption.Options.UseFont = True
        Me.lciAtendente.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciAtendente.Control = Me.pnlAtendente
        Me.lciAtendente.Location = New System.Drawing.Point(0, 517)
        Me.lciAtendente.MaxSize = New System.Drawing.Size(315, 80)
        Me.lciAtendente.MinSize = New System.Drawing.Size(315, 80)
        Me.lciAtendente.Name = "lciAtendente"
        Me.lciAtendente.Padding = New DevExpress.XtraLayout.Utils.Padding(30, 0, 0, 0)
        Me.lciAtendente.Size = New System.Drawing.Size(345, 80)
        Me.lciAtendente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciAtendente.Text = "Atendente"
        Me.lciAtendente.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciAtendente.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciAtendente.TextSize = New System.Drawing.Size(50, 18)
        Me.lciAtendente.TextToControlDistance = 5
        '
        'lciNvpFrameCentral
        '
        Me.lciNvpFrameCentral.Control = Me.nvpFrameBase
        Me.lciNvpFrameCentral.Location = New System.Drawing.Point(345, 0)
        Me.lciNvpFrameCentral.Name = "lciNvpFrameCentral"
        Me.lciNvpFrameCentral.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciNvpFrameCentral.Size = New System.Drawing.Size(662, 803)
        Me.lciNvpFrameCentral.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciNvpFrameCentral.TextSize = New System.Drawing.Size(0, 0)
        Me.lciNvpFrameCentral.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(345, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciPctImagemProdutos
        '
        Me.lciPctImagemProdutos.Control = Me.pctImagemProduto
        Me.lciPctImagemProdutos.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciPctImagemProdutos.FillControlToClientArea = False
        Me.lciPctImagemProdutos.Location = New System.Drawing.Point(0, 10)
        Me.lciPctImagemProdutos.MaxSize = New System.Drawing.Size(300, 267)
        Me.lciPctImagemProdutos.MinSize = New System.Drawing.Size(300, 267)
        Me.lciPctImagemProdutos.Name = "lciPctImagemProdutos"
        Me.lciPctImagemProdutos.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 15, 0)
        Me.lciPctImagemProdutos.Size = New System.Drawing.Size(345, 267)
        Me.lciPctImagemProdutos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPctImagemProdutos.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciPctImagemProdutos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPctImagemProdutos.TextVisible = False
        Me.lciPctImagemProdutos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.lblTotalContador
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 738)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(104, 17)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(104, 65)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'grdControlMesaLancamento
        '
        Me.grdControlMesaLancamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.grdControlMesaLancamento.Location = New System.Drawing.Point(60, 80)
        Me.grdControlMesaLancamento.MainView = Me.tvMesaLancamento
        Me.grdControlMesaLancamento.Name = "grdControlMesaLancamento"
        Me.grdControlMesaLancamento.Size = New System.Drawing.Size(466, 25)
        Me.grdControlMesaLancamento.TabIndex = 34
        Me.grdControlMesaLancamento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvMesaLancamento})
        '
        'tvMesaLancamento
        '
        Me.tvMesaLancamento.Appearance.EmptySpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.tvMesaLancamento.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tvMesaLancamento.Appearance.ItemNormal.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.tvMesaLancamento.Appearance.ItemNormal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvMesaLancamento.Appearance.ItemNormal.ForeColor = System.Drawing.Color.White
        Me.tvMesaLancamento.Appearance.ItemNormal.Options.UseBackColor = True
        Me.tvMesaLancamento.Appearance.ItemNormal.Options.UseFont = True
        Me.tvMesaLancamento.Appearance.ItemNormal.Options.UseForeColor = True
        Me.tvMesaLancamento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tvMesaLancamento.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Mesa, Me.Modulo, Me.imagem})
        Me.tvMesaLancamento.FocusBorderColor = System.Drawing.Color.Transparent
        Me.tvMesaLancamento.GridControl = Me.grdControlMesaLancamento
        Me.tvMesaLancamento.Name = "tvMesaLancamento"
        Me.tvMesaLancamento.OptionsTiles.HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.tvMesaLancamento.OptionsTiles.IndentBetweenItems = 0
        Me.tvMesaLancamento.OptionsTiles.ItemBorderVisibility = DevExpress.XtraEditors.TileItemBorderVisibility.Never
        Me.tvMesaLancamento.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(7, 8, 7, 8)
        Me.tvMesaLancamento.OptionsTiles.ItemSize = New System.Drawing.Size(65, 25)
        Me.tvMesaLancamento.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.tvMesaLancamento.OptionsTiles.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollBar
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.Mesa
        TileViewItemElement1.Text = "Mesa"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.TextLocation = New System.Drawing.Point(0, -1)
        Me.tvMesaLancamento.TileTemplate.Add(TileViewItemElement1)
        '
        'lblHora2
        '
        Me.lblHora2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lblHora2.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHora2.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHora2.Appearance.Options.UseBackColor = True
        Me.lblHora2.Appearance.Options.UseFont = True
        Me.lblHora2.Appearance.Options.UseForeColor = True
        Me.lblHora2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblHora2.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHora2.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.HoraPadrao16x16
        Me.lblHora2.IndentBetweenImageAndText = 5
        Me.lblHora2.Location = New System.Drawing.Point(714, 80)
        Me.lblHora2.Name = "lblHora2"
        Me.lblHora2.Size = New System.Drawing.Size(140, 25)
        Me.lblHora2.TabIndex = 21
        '
        'lblServidor
        '
        Me.lblServidor.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lblServidor.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServidor.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblServidor.Appearance.Options.UseBackColor = True
        Me.lblServidor.Appearance.Options.UseFont = True
        Me.lblServidor.Appearance.Options.UseForeColor = True
        Me.lblServidor.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblServidor.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblServidor.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleRight
        Me.lblServidor.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ServidorPadrao16x16
        Me.lblServidor.IndentBetweenImageAndText = 5
        Me.lblServidor.Location = New System.Drawing.Point(586, 80)
        Me.lblServidor.Margin = New System.Windows.Forms.Padding(0)
        Me.lblServidor.Name = "lblServidor"
        Me.lblServidor.Size = New System.Drawing.Size(128, 25)
        Me.lblServidor.TabIndex = 20
        Me.lblServidor.Text = "192.168.255.254"
        '
        'lblNumeroCaixa
        '
        Me.lblNumeroCaixa.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lblNumeroCaixa.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroCaixa.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblNumeroCaixa.Appearance.Options.UseBackColor = True
        Me.lblNumeroCaixa.Appearance.Options.UseFont = True
        Me.lblNumeroCaixa.Appearance.Options.UseForeColor = True
        Me.lblNumeroCaixa.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblNumeroCaixa.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNumeroCaixa.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.CaixaPadrao16x16
        Me.lblNumeroCaixa.IndentBetweenImageAndText = 5
        Me.lblNumeroCaixa.Location = New System.Drawing.Point(526, 80)
        Me.lblNumeroCaixa.Name = "lblNumeroCaixa"
        Me.lblNumeroCaixa.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.lblNumeroCaixa.Size = New System.Drawing.Size(60, 25)
        Me.lblNumeroCaixa.TabIndex = 19
        Me.lblNumeroCaixa.Text = "113"
        '
        'lblOperador
        '
        Me.lblOperador.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lblOperador.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperador.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblOperador.Appearance.Options.UseBackColor = True
        Me.lblOperador.Appearance.Options.UseFont = True
        Me.lblOperador.Appearance.Options.UseForeColor = True
        Me.lblOperador.Appearance.Options.UseTextOptions = True
        Me.lblOperador.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.lblOperador.AutoEllipsis = True
        Me.lblOperador.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblOperador.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblOperador.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleRight
        Me.lblOperador.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.OperadorPadrao16x16
        Me.lblOperador.IndentBetweenImageAndText = 5
        Me.lblOperador.Location = New System.Drawing.Point(854, 80)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(170, 25)
        Me.lblOperador.TabIndex = 18
        Me.lblOperador.Text = "Operador Exemplo da Silva sfsddssgsdfgfg"
        '
        'lblVersao
        '
        Me.lblVersao.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblVersao.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblVersao.Appearance.Options.UseBackColor = True
        Me.lblVersao.Appearance.Options.UseForeColor = True
        Me.lblVersao.Appearance.Options.UseTextOptions = True
        Me.lblVersao.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblVersao.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblVersao.Location = New System.Drawing.Point(242, 52)
        Me.lblVersao.MaximumSize = New System.Drawing.Size(0, 25)
        Me.lblVersao.MinimumSize = New System.Drawing.Size(0, 25)
        Me.lblVersao.Name = "lblVersao"
        Me.lblVersao.Size = New System.Drawing.Size(22, 25)
        Me.lblVersao.TabIndex = 16
        Me.lblVersao.Text = "3.00"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.Appearance.Options.UseFont = True
        Me.lblEmpresa.Appearance.Options.UseTextOptions = True
        Me.lblEmpresa.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblEmpresa.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.lblEmpresa.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblEmpresa.AutoEllipsis = True
        Me.lblEmpresa.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblEmpresa.Location = New System.Drawing.Point(358, 2)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.lblEmpresa.Size = New System.Drawing.Size(399, 76)
        Me.lblEmpresa.TabIndex = 14
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.Controls.Add(Me.chkBtnFechamento)
        Me.lcBaseRodape.Controls.Add(Me.chkBtnPortaria)
        Me.lcBaseRodape.Controls.Add(Me.chkBtnTef)
        Me.lcBaseRodape.Controls.Add(Me.chkBtnResumo)
        Me.lcBaseRodape.Controls.Add(Me.chkBtnUtilitarios)
        Me.lcBaseRodape.Controls.Add(Me.chkBtnOperacoes)
        Me.lcBaseRodape.Controls.Add(Me.nvpFrameMenuRodape)
        Me.lcBaseRodape.Controls.Add(Me.chkBtnCaixa)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 648)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 120)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 120)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(713, 275, 650, 400)
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcBaseGrpRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(1024, 120)
        Me.lcBaseRodape.TabIndex = 8
        Me.lcBaseRodape.Text = "LayoutControl1"
        '
        'chkBtnFechamento
        '
        Me.chkBtnFechamento.AllowFocus = False
        Me.chkBtnFechamento.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.chkBtnFechamento.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBtnFechamento.Appearance.ForeColor = System.Drawing.Color.White
        Me.chkBtnFechamento.Appearance.Options.UseBackColor = True
        Me.chkBtnFechamento.Appearance.Options.UseFont = True
        Me.chkBtnFechamento.Appearance.Options.UseForeColor = True
        Me.chkBtnFechamento.Appearance.Options.UseTextOptions = True
        Me.chkBtnFechamento.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.chkBtnFechamento.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.chkBtnFechamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkBtnFechamento.Location = New System.Drawing.Point(903, 85)
        Me.chkBtnFechamento.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.chkBtnFechamento.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkBtnFechamento.Name = "chkBtnFechamento"
        Me.chkBtnFechamento.Size = New System.Drawing.Size(121, 35)
        Me.chkBtnFechamento.TabIndex = 11
        Me.chkBtnFechamento.Text = "Fechamento"
        '
        'chkBtnPortaria
        '
        Me.chkBtnPortaria.AllowFocus = False
        Me.chkBtnPortaria.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.chkBtnPortaria.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBtnPortaria.Appearance.ForeColor = System.Drawing.Color.White
        Me.chkBtnPortaria.Appearance.Options.UseBackColor = True
        Me.chkBtnPortaria.Appearance.Options.UseFont = True
        Me.chkBtnPortaria.Appearance.Options.UseForeColor = True
        Me.chkBtnPortaria.Appearance.Options.UseTextOptions = True
        Me.chkBtnPortaria.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.chkBtnPortaria.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.chkBtnPortaria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkBtnPortaria.Location = New System.Drawing.Point(782, 85)
        Me.chkBtnPortaria.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.chkBtnPortaria.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkBtnPortaria.Name = "chkBtnPortaria"
        Me.chkBtnPortaria.Size = New System.Drawing.Size(121, 35)
        Me.chkBtnPortaria.TabIndex = 10
        Me.chkBtnPortaria.Text = "Portaria"
        '
        'chkBtnTef
        '
        Me.chkBtnTef.AllowFocus = False
        Me.chkBtnTef.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.chkBtnTef.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBtnTef.Appearance.ForeColor = System.Drawing.Color.White
        Me.chkBtnTef.Appearance.Options.UseBackColor = True
        Me.chkBtnTef.Appearance.Options.UseFont = True
        Me.chkBtnTef.Appearance.Options.UseForeColor = True
        Me.chkBtnTef.Appearance.Options.UseTextOptions = True
        Me.chkBtnTef.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.chkBtnTef.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.chkBtnTef.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkBtnTef.Location = New System.Drawing.Point(661, 85)
        Me.chkBtnTef.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.chkBtnTef.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkBtnTef.Name = "chkBtnTef"
        Me.chkBtnTef.Size = New System.Drawing.Size(121, 35)
        Me.chkBtnTef.TabIndex = 9
        Me.chkBtnTef.Text = "Tef"
        '
        'chkBtnResumo
        '
        Me.chkBtnResumo.AllowFocus = False
        Me.chkBtnResumo.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.chkBtnResumo.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBtnResumo.Appearance.ForeColor = System.Drawing.Color.White
        Me.chkBtnResumo.Appearance.Options.UseBackColor = True
        Me.chkBtnResumo.Appearance.Options.UseFont = True
        Me.chkBtnResumo.Appearance.Options.UseForeColor = True
        Me.chkBtnResumo.Appearance.Options.UseTextOptions = True
        Me.chkBtnResumo.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.chkBtnResumo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.chkBtnResumo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkBtnResumo.Location = New System.Drawing.Point(540, 85)
        Me.chkBtnResumo.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.chkBtnResumo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkBtnResumo.Name = "chkBtnResumo"
        Me.chkBtnResumo.Size = New System.Drawing.Size(121, 35)
        Me.chkBtnResumo.TabIndex = 8
        Me.chkBtnResumo.Text = "Resumo"
        '
        'chkBtnUtilitarios
        '
        Me.chkBtnUtilitarios.AllowFocus = False
        Me.chkBtnUtilitarios.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.chkBtnUtilitarios.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBtnUtilitarios.Appearance.ForeColor = System.Drawing.Color.White
        Me.chkBtnUtilitarios.Appearance.Options.UseBackColor = True
        Me.chkBtnUtilitarios.Appearance.Options.UseFont = True
        Me.chkBtnUtilitarios.Appearance.Options.UseForeColor = True
        Me.chkBtnUtilitarios.Appearance.Options.UseTextOptions = True
        Me.chkBtnUtilitarios.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.chkBtnUtilitarios.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.chkBtnUtilitarios.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkBtnUtilitarios.Location = New System.Drawing.Point(291, 85)
        Me.chkBtnUtilitarios.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.chkBtnUtilitarios.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkBtnUtilitarios.Name = "chkBtnUtilitarios"
        Me.chkBtnUtilitarios.Size = New System.Drawing.Size(249, 35)
        Me.chkBtnUtilitarios.TabIndex = 7
        Me.chkBtnUtilitarios.Text = "Utilitários"
        '
        'chkBtnOperacoes
        '
        Me.chkBtnOperacoes.AllowFocus = False
        Me.chkBtnOperacoes.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.chkBtnOperacoes.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBtnOperacoes.Appearance.ForeColor = System.Drawing.Color.White
        Me.chkBtnOperacoes.Appearance.Options.UseBackColor = True
        Me.chkBtnOperacoes.Appearance.Options.UseFont = True
        Me.chkBtnOperacoes.Appearance.Options.UseForeColor = True
        Me.chkBtnOperacoes.Appearance.Options.UseTextOptions = True
        Me.chkBtnOperacoes.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.chkBtnOperacoes.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.chkBtnOperacoes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkBtnOperacoes.Location = New System.Drawing.Point(146, 85)
        Me.chkBtnOperacoes.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.chkBtnOperacoes.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkBtnOperacoes.Name = "chkBtnOperacoes"
        Me.chkBtnOperacoes.Size = New System.Drawing.Size(145, 35)
        Me.chkBtnOperacoes.TabIndex = 6
        Me.chkBtnOperacoes.Text = "&Operações"
        '
        'nvpFrameMenuRodape
        '
        Me.nvpFrameMenuRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.nvpFrameMenuRodape.Appearance.Options.UseBackColor = True
        Me.nvpFrameMenuRodape.Controls.Add(Me.nvpCaixa)
        Me.nvpFrameMenuRodape.Controls.Add(Me.nvpOperacoes)
        Me.nvpFrameMenuRodape.Controls.Add(Me.nvpUtilitarios)
        Me.nvpFrameMenuRodape.Controls.Add(Me.nvpResumo)
        Me.nvpFrameMenuRodape.Controls.Add(Me.nvpTef)
        Me.nvpFrameMenuRodape.Controls.Add(Me.nvpPortaria)
        Me.nvpFrameMenuRodape.Controls.Add(Me.nvpFechamento)
        Me.nvpFrameMenuRodape.Location = New System.Drawing.Point(0, 0)
        Me.nvpFrameMenuRodape.Name = "nvpFrameMenuRodape"
        Me.nvpFrameMenuRodape.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.nvpCaixa, Me.nvpOperacoes, Me.nvpUtilitarios, Me.nvpResumo, Me.nvpTef, Me.nvpPortaria, Me.nvpFechamento})
        Me.nvpFrameMenuRodape.SelectedPage = Me.nvpCaixa
        Me.nvpFrameMenuRodape.Size = New System.Drawing.Size(1024, 80)
        Me.nvpFrameMenuRodape.TabIndex = 5
        Me.nvpFrameMenuRodape.Text = "NavigationFrame1"
        Me.nvpFrameMenuRodape.TransitionAnimationProperties.FrameInterval = 5000
        '
        'nvpCaixa
        '
        Me.nvpCaixa.Caption = "nvpCaixa"
        Me.nvpCaixa.Controls.Add(Me.lcBaseMenuCaixa)
        Me.nvpCaixa.Name = "nvpCaixa"
        Me.nvpCaixa.Size = New System.Drawing.Size(1024, 80)
        '
        'lcBaseMenuCaixa
        '
        Me.lcBaseMenuCaixa.AllowCustomization = False
        Me.lcBaseMenuCaixa.Controls.Add(Me.btnFechamentoConta)
        Me.lcBaseMenuCaixa.Controls.Add(Me.btnMontagemPizza)
        Me.lcBaseMenuCaixa.Controls.Add(Me.btnControleEsperaBalcao)
        Me.lcBaseMenuCaixa.Controls.Add(Me.btnDeletarProduto)
        Me.lcBaseMenuCaixa.Controls.Add(Me.btnCancelaUltimoProduto)
        Me.lcBaseMenuCaixa.Controls.Add(Me.btnEditarProdutoEspecial)
        Me.lcBaseMenuCaixa.Controls.Add(Me.btnReceber)
        Me.lcBaseMenuCaixa.Controls.Add(Me.btnQuantidadePadrao)
        Me.lcBaseMenuCaixa.Controls.Add(Me.btnDesconto)
        Me.lcBaseMenuCaixa.Controls.Add(Me.btnAbrirGaveta)
        Me.lcBaseMenuCaixa.Controls.Add(Me.btnNovaVenda)
        Me.lcBaseMenuCaixa.Controls.Add(Me.btnAlterarQuantidade)
        Me.lcBaseMenuCaixa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseMenuCaixa.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseMenuCaixa.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseMenuCaixa.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseMenuCaixa.Name = "lcBaseMenuCaixa"
        Me.lcBaseMenuCaixa.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(441, 127, 650, 400)
        Me.lcBaseMenuCaixa.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseMenuCaixa.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseMenuCaixa.Root = Me.lcGrpBaseMenuCaixa
        Me.lcBaseMenuCaixa.Size = New System.Drawing.Size(1024, 80)
        Me.lcBaseMenuCaixa.TabIndex = 0
        Me.lcBaseMenuCaixa.Text = "LayoutControl1"
        '
        'btnFechamentoConta
        '
        Me.btnFechamentoConta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFechamentoConta.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFechamentoConta.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnFechamentoConta.Appearance.Options.UseFont = True
        Me.btnFechamentoConta.Appearance.Options.UseForeColor = True
        Me.btnFechamentoConta.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFechamentoConta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFechamentoConta.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.FecharContaPadrao32x32
        Me.btnFechamentoConta.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnFechamentoConta.ImageOptions.ImageToTextIndent = 7
        Me.btnFechamentoConta.Location = New System.Drawing.Point(814, 2)
        Me.btnFechamentoConta.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnFechamentoConta.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnFechamentoConta.Name = "btnFechamentoConta"
        Me.btnFechamentoConta.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnFechamentoConta.Size = New System.Drawing.Size(70, 80)
        Me.btnFechamentoConta.TabIndex = 15
        Me.btnFechamentoConta.Text = "Fechar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Conta(F7)"
        '
        'btnMontagemPizza
        '
        Me.btnMontagemPizza.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMontagemPizza.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMontagemPizza.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnMontagemPizza.Appearance.Options.UseFont = True
        Me.btnMontagemPizza.Appearance.Options.UseForeColor = True
        Me.btnMontagemPizza.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnMontagemPizza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMontagemPizza.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.MontarPizzaPadrao32x32
        Me.btnMontagemPizza.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnMontagemPizza.ImageOptions.ImageToTextIndent = 7
        Me.btnMontagemPizza.Location = New System.Drawing.Point(740, 2)
        Me.btnMontagemPizza.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnMontagemPizza.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnMontagemPizza.Name = "btnMontagemPizza"
        Me.btnMontagemPizza.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnMontagemPizza.Size = New System.Drawing.Size(70, 80)
        Me.btnMontagemPizza.TabIndex = 14
        Me.btnMontagemPizza.Text = "Montar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pizza(/)"
        '
        'btnControleEsperaBalcao
        '
        Me.btnControleEsperaBalcao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnControleEsperaBalcao.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnControleEsperaBalcao.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnControleEsperaBalcao.Appearance.Options.UseFont = True
        Me.btnControleEsperaBalcao.Appearance.Options.UseForeColor = True
        Me.btnControleEsperaBalcao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnControleEsperaBalcao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnControleEsperaBalcao.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ControleDeEsperaPadrao32x32
        Me.btnControleEsperaBalcao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnControleEsperaBalcao.ImageOptions.ImageToTextIndent = 7
        Me.btnControleEsperaBalcao.Location = New System.Drawing.Point(656, 2)
        Me.btnControleEsperaBalcao.MaximumSize = New System.Drawing.Size(80, 80)
        Me.btnControleEsperaBalcao.MinimumSize = New System.Drawing.Size(80, 80)
        Me.btnControleEsperaBalcao.Name = "btnControleEsperaBalcao"
        Me.btnControleEsperaBalcao.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnControleEsperaBalcao.Size = New System.Drawing.Size(80, 80)
        Me.btnControleEsperaBalcao.TabIndex = 13
        Me.btnControleEsperaBalcao.Text = "Controlar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Espera(Ctrl+E)"
        '
        'btnDeletarProduto
        '
        Me.btnDeletarProduto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeletarProduto.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeletarProduto.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnDeletarProduto.Appearance.Options.UseFont = True
        Me.btnDeletarProduto.Appearance.Options.UseForeColor = True
        Me.btnDeletarProduto.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnDeletarProduto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeletarProduto.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.DeletarPadrao32x32
        Me.btnDeletarProduto.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnDeletarProduto.ImageOptions.ImageToTextIndent = 7
        Me.btnDeletarProduto.Location = New System.Drawing.Point(569, 2)
        Me.btnDeletarProduto.MaximumSize = New System.Drawing.Size(85, 80)
        Me.btnDeletarProduto.MinimumSize = New System.Drawing.Size(85, 80)
        Me.btnDeletarProduto.Name = "btnDeletarProduto"
        Me.btnDeletarProduto.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnDeletarProduto.Size = New System.Drawing.Size(85, 80)
        Me.btnDeletarProduto.TabIndex = 12
        Me.btnDeletarProduto.Text = "Deletar Produto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Delete)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'btnCancelaUltimoProduto
        '
        Me.btnCancelaUltimoProduto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelaUltimoProduto.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelaUltimoProduto.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnCancelaUltimoProduto.Appearance.Options.UseFont = True
        Me.btnCancelaUltimoProduto.Appearance.Options.UseForeColor = True
        Me.btnCancelaUltimoProduto.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnCancelaUltimoProduto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancelaUltimoProduto.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.RemoverUltimoPadrao32x32
        Me.btnCancelaUltimoProduto.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnCancelaUltimoProduto.ImageOptions.ImageToTextIndent = 7
        Me.btnCancelaUltimoProduto.Location = New System.Drawing.Point(495, 2)
        Me.btnCancelaUltimoProduto.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnCancelaUltimoProduto.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnCancelaUltimoProduto.Name = "btnCancelaUltimoProduto"
        Me.btnCancelaUltimoProduto.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnCancelaUltimoProduto.Size = New System.Drawing.Size(70, 80)
        Me.btnCancelaUltimoProduto.TabIndex = 11
        Me.btnCancelaUltimoProduto.Text = "Cancelar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ultimo (-)"
        '
        'btnEditarProdutoEspecial
        '
        Me.btnEditarProdutoEspecial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditarProdutoEspecial.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditarProdutoEspecial.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnEditarProdutoEspecial.Appearance.Options.UseFont = True
        Me.btnEditarProdutoEspecial.Appearance.Options.UseForeColor = True
        Me.btnEditarProdutoEspecial.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnEditarProdutoEspecial.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEditarProdutoEspecial.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.EditarProdutoPadrao32x32
        Me.btnEditarProdutoEspecial.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnEditarProdutoEspecial.ImageOptions.ImageToTextIndent = 7
        Me.btnEditarProdutoEspecial.Location = New System.Drawing.Point(418, 2)
        Me.btnEditarProdutoEspecial.MaximumSize = New System.Drawing.Size(80, 80)
        Me.btnEditarProdutoEspecial.MinimumSize = New System.Drawing.Size(80, 80)
        Me.btnEditarProdutoEspecial.Name = "btnEditarProdutoEspecial"
        Me.btnEditarProdutoEspecial.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnEditarProdutoEspecial.Size = New System.Drawing.Size(80, 80)

    End Sub

End Class
