Partial Class frm_mesa_cartao_balcao_touch
    Inherits DevExpress.XtraEditors.XtraForm

    'Observação: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_mesa_cartao_balcao_touch))
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement6 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement7 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement8 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement9 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement10 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement11 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement12 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement13 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement14 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement15 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        '
        'TileViewItemElement1
        '
        TileViewItemElement1.Column = Me.btnMenos
        TileViewItemElement1.ColumnIndex = 3
        TileViewItemElement1.ImageOptions.Image = My.Resources.Resources.QuntidadeMenosPadrao30x30
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageVisible = False
        TileViewItemElement1.Text = "btnMenos"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement1.TextVisible = False
        '
        'TileViewItemElement2
        '
        TileViewItemElement2.Column = Me.btnMais
        TileViewItemElement2.ColumnIndex = 5
        TileViewItemElement2.ImageOptions.Image = My.Resources.Resources.QuntidadeMaisPadrao30x30
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageVisible = False
        TileViewItemElement2.Name = "btnMais"
        TileViewItemElement2.Text = "btnMais"
        TileViewItemElement2.TextVisible = False
        '
        'TileViewItemElement3
        '
        TileViewItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement3.Appearance.Normal.Options.UseFont = True
        TileViewItemElement3.Column = Me.quantidade
        TileViewItemElement3.ColumnIndex = 4
        TileViewItemElement3.Text = "quantidade"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileViewItemElement3.TextLocation = New System.Drawing.Point(-10, 8)
        '
        'TileViewItemElement4
        '
        TileViewItemElement4.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement4.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement4.Appearance.Normal.Options.UseFont = True
        TileViewItemElement4.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement4.Column = Me.valor_unitario
        TileViewItemElement4.ColumnIndex = 5
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement4.RowIndex = 1
        TileViewItemElement4.Text = "valor_unitario"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement4.TextLocation = New System.Drawing.Point(-5, 0)
        '
        'TileViewItemElement5
        '
        TileViewItemElement5.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement5.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement5.Appearance.Normal.Options.UseFont = True
        TileViewItemElement5.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement5.Column = Me.observacao_pedido
        TileViewItemElement5.ColumnIndex = 2
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement5.RowIndex = 1
        TileViewItemElement5.Text = "observacao_pedido"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        '
        'TileViewItemElement6
        '
        TileViewItemElement6.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement6.Appearance.Normal.Options.UseFont = True
        TileViewItemElement6.Column = Me.descricao_produto
        TileViewItemElement6.ColumnIndex = 2
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement6.Text = "descricao_produto"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        '
        'TileViewItemElement7
        '
        TileViewItemElement7.Column = Me.btnExcluirProdutos
        TileViewItemElement7.ImageOptions.Image = My.Resources.Resources.ExcçuirProdutoListaPadrao24x24
        TileViewItemElement7.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement7.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement7.ImageVisible = False
        TileViewItemElement7.RowIndex = 2
        TileViewItemElement7.Text = "btnExcluirProdutos"
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement7.TextVisible = False
        '
        'TileViewItemElement8
        '
        TileViewItemElement8.ColumnIndex = 1
        TileViewItemElement8.ImageOptions.Image = My.Resources.Resources.DetalhesPedidoPadrao32x32
        TileViewItemElement8.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement8.ImageVisible = False
        TileViewItemElement8.Name = "btnDetalhes"
        TileViewItemElement8.RowIndex = 2
        TileViewItemElement8.Text = "Detalhes"
        TileViewItemElement8.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.TextVisible = False
        '
        'TileViewItemElement9
        '
        TileViewItemElement9.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement9.Appearance.Normal.Options.UseFont = True
        TileViewItemElement9.Column = Me.total
        TileViewItemElement9.ColumnIndex = 5
        TileViewItemElement9.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement9.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement9.RowIndex = 2
        TileViewItemElement9.Text = "total"
        TileViewItemElement9.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement9.TextLocation = New System.Drawing.Point(-5, 5)
        '
        'TileViewItemElement10
        '
        TileViewItemElement10.Column = Me.btnEdit
        TileViewItemElement10.ColumnIndex = 2
        TileViewItemElement10.ImageOptions.Image = My.Resources.Resources.EditarProdutoEspecialListaPadrao29x29
        TileViewItemElement10.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement10.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement10.ImageVisible = False
        TileViewItemElement10.RowIndex = 2
        TileViewItemElement10.Text = "btnEdit"
        TileViewItemElement10.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement10.TextVisible = False
        '
        'TileViewItemElement11
        '
        TileViewItemElement11.Column = Me.tipo_produto
        TileViewItemElement11.ColumnIndex = 2
        TileViewItemElement11.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement11.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement11.RowIndex = 2
        TileViewItemElement11.Text = "tipo_produto"
        TileViewItemElement11.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement11.TextVisible = False
        '
        'TileViewItemElement12
        '
        TileViewItemElement12.Column = Me.principal_id
        TileViewItemElement12.ColumnIndex = 2
        TileViewItemElement12.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement12.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement12.RowIndex = 2
        TileViewItemElement12.Text = "principal_id"
        TileViewItemElement12.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement12.TextVisible = False
        '
        'TileViewItemElement13
        '
        TileViewItemElement13.Column = Me.id
        TileViewItemElement13.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement13.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement13.Text = "id"
        TileViewItemElement13.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement13.TextVisible = False
        '
        'TileViewItemElement14
        '
        TileViewItemElement14.Column = Me.codigoProduto
        TileViewItemElement14.ColumnIndex = 2
        TileViewItemElement14.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement14.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement14.Text = "codigoProduto"
        TileViewItemElement14.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement14.TextVisible = False
        '
        'TileViewItemElement15
        '
        TileViewItemElement15.Appearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        TileViewItemElement15.Appearance.Normal.Options.UseBackColor = True
        TileViewItemElement15.ColumnIndex = 2
        TileViewItemElement15.Height = 1
        TileViewItemElement15.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement15.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement15.RowIndex = 3
        TileViewItemElement15.Text = " "
        TileViewItemElement15.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileViewItemElement15.TextLocation = New System.Drawing.Point(0, 10)
        TileViewItemElement15.Width = 340
        '
        'tvProdutos
        '
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement1)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement2)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement3)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement4)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement5)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement6)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement7)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement8)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement9)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement10)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement11)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement12)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement13)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement14)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement15)
        '
        'codigo_atendente
        '
        Me.codigo_atendente.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.codigo_atendente.FieldName = "codigo_atendente"
        Me.codigo_atendente.Name = "codigo_atendente"
        Me.codigo_atendente.Visible = True
        Me.codigo_atendente.VisibleIndex = 18
        '
        'posicao
        '
        Me.posicao.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.posicao.FieldName = "posicao"
        Me.posicao.Name = "posicao"
        Me.posicao.Visible = True
        Me.posicao.VisibleIndex = 23
        '
        'lblVersao
        '
        Me.lblVersao.Appearance.BackColor = System.Drawing.Color.White
        Me.lblVersao.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersao.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblVersao.Appearance.Options.UseBackColor = True
        Me.lblVersao.Appearance.Options.UseFont = True
        Me.lblVersao.Appearance.Options.UseForeColor = True
        Me.lblVersao.Appearance.Options.UseTextOptions = True
        Me.lblVersao.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblVersao.Location = New System.Drawing.Point(249, 65)
        Me.lblVersao.MaximumSize = New System.Drawing.Size(0, 17)
        Me.lblVersao.MinimumSize = New System.Drawing.Size(0, 17)
        Me.lblVersao.Name = "lblVersao"
        Me.lblVersao.Padding = New System.Windows.Forms.Padding(0, 3, 10, 0)
        Me.lblVersao.Size = New System.Drawing.Size(25, 17)
        Me.lblVersao.TabIndex = 29
        Me.lblVersao.Text = "3.1"
        '
        'pcLogo
        '
        Me.pcLogo.EditValue = resources.GetObject("pcLogo.EditValue")
        Me.pcLogo.Location = New System.Drawing.Point(92, 26)
        Me.pcLogo.MaximumSize = New System.Drawing.Size(169, 56)
        Me.pcLogo.MinimumSize = New System.Drawing.Size(0, 56)
        Me.pcLogo.Name = "pcLogo"
        Me.pcLogo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.pcLogo.Properties.Appearance.Options.UseBackColor = True
        Me.pcLogo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcLogo.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.pcLogo.Size = New System.Drawing.Size(169, 56)
        Me.pcLogo.TabIndex = 23
        '
        'lcGrpBasePnlCarrinho
        '
        Me.lcGrpBasePnlCarrinho.AppearanceGroup.BackColor = System.Drawing.Color.Transparent
        Me.lcGrpBasePnlCarrinho.AppearanceGroup.Options.UseBackColor = True
        Me.lcGrpBasePnlCarrinho.ContentImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lcGrpBasePnlCarrinho.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBasePnlCarrinho.GroupBordersVisible = False
        Me.lcGrpBasePnlCarrinho.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.lciLblVersao, Me.EmptySpaceItem2, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.lciBtnDesconto, Me.lciBtnFinalizar, Me.lciGridProdutos, Me.lciLblSubTotalTexto, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.lciLblDescontoTexto, Me.lciLblDesconto, Me.lciLblAcrescimoTexto, Me.LayoutControlItem20, Me.lciLblServicoTexto, Me.lciLblServico, Me.lciLblEspacoServico, Me.LayoutControlItem25, Me.LayoutControlItem24, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.lciFechamentoConta, Me.lciBtnNovaVenda, Me.lciMenuElevado, Me.lcilblNumeroMesaCartao, Me.lciGrdCtrlProdutosCv})
        Me.lcGrpBasePnlCarrinho.Name = "Root"
        Me.lcGrpBasePnlCarrinho.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcGrpBasePnlCarrinho.Size = New System.Drawing.Size(344, 768)
        Me.lcGrpBasePnlCarrinho.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.lblEspaco3
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(344, 24)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(1, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(344, 24)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.pcLogo
        Me.LayoutControlItem2.Location = New System.Drawing.Point(90, 24)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(1, 60)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(173, 60)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'lciLblVersao
        '
        Me.lciLblVersao.Control = Me.lblVersao
        Me.lciLblVersao.ControlAlignment = System.Drawing.ContentAlignment.BottomLeft
        Me.lciLblVersao.FillControlToClientArea = False
        Me.lciLblVersao.Location = New System.Drawing.Point(263, 24)
        Me.lciLblVersao.MinSize = New System.Drawing.Size(29, 21)
        Me.lciLblVersao.Name = "lciLblVersao"
        Me.lciLblVersao.Padding = New DevExpress.XtraLayout.Utils.Padding(-14, 2, 2, 2)
        Me.lciLblVersao.Size = New System.Drawing.Size(81, 60)
        Me.lciLblVersao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLblVersao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblVersao.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 84)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(344, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.lblNumeroCaixa
        Me.LayoutControlItem6.ControlAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 145)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(80, 30)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(80, 30)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 0, 0, 0)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(80, 30)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.lblNomeServidor
        Me.LayoutControlItem7.Location = New System.Drawing.Point(80, 145)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(130, 0)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(130, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(130, 30)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.lblDataHora
        Me.LayoutControlItem8.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.LayoutControlItem8.Location = New System.Drawing.Point(210, 145)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(128, 124)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(1, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(134, 30)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'lciBtnDesconto
        '
        Me.lciBtnDesconto.Control = Me.btnDesconto
        Me.lciBtnDesconto.Location = New System.Drawing.Point(86, 175)
        Me.lciBtnDesconto.MaxSize = New System.Drawing.Size(0, 50)
        Me.lciBtnDesconto.MinSize = New System.Drawing.Size(44, 50)
        Me.lciBtnDesconto.Name = "lciBtnDesconto"
        Me.lciBtnDesconto.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnDesconto.Size = New System.Drawing.Size(86, 50)
        Me.lciBtnDesconto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnDesconto.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnDesconto.TextVisible = False
        '
        'lciBtnFinalizar
        '
        Me.lciBtnFinalizar.Control = Me.btnFinalizar
        Me.lciBtnFinalizar.Location = New System.Drawing.Point(258, 175)
        Me.lciBtnFinalizar.MaxSize = New System.Drawing.Size(0, 50)
        Me.lciBtnFinalizar.MinSize = New System.Drawing.Size(44, 50)
        Me.lciBtnFinalizar.Name = "lciBtnFinalizar"
        Me.lciBtnFinalizar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFinalizar.Size = New System.Drawing.Size(86, 50)
        Me.lciBtnFinalizar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFinalizar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFinalizar.TextVisible = False
        '
        'lciGridProdutos
        '
        Me.lciGridProdutos.Control = Me.grdControlProdutos
        Me.lciGridProdutos.Location = New System.Drawing.Point(0, 493)
        Me.lciGridProdutos.MinSize = New System.Drawing.Size(1, 24)
        Me.lciGridProdutos.Name = "lciGridProdutos"
        Me.lciGridProdutos.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciGridProdutos.Size = New System.Drawing.Size(344, 62)
        Me.lciGridProdutos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGridProdutos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGridProdutos.TextVisible = False
        Me.lciGridProdutos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciLblSubTotalTexto
        '
        Me.lciLblSubTotalTexto.AppearanceItemCaption.BackColor = System.Drawing.Color.Transparent
        Me.lciLblSubTotalTexto.AppearanceItemCaption.Options.UseBackColor = True
        Me.lciLblSubTotalTexto.Control = Me.lblSubTotalTexto
        Me.lciLblSubTotalTexto.FillControlToClientArea = False
        Me.lciLblSubTotalTexto.Location = New System.Drawing.Point(0, 569)
        Me.lciLblSubTotalTexto.MaxSize = New System.Drawing.Size(119, 31)
        Me.lciLblSubTotalTexto.MinSize = New System.Drawing.Size(119, 31)
        Me.lciLblSubTotalTexto.Name = "lciLblSubTotalTexto"
        Me.lciLblSubTotalTexto.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciLblSubTotalTexto.Size = New System.Drawing.Size(119, 31)
        Me.lciLblSubTotalTexto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLblSubTotalTexto.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblSubTotalTexto.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.pctEspacoTotal
        Me.LayoutControlItem15.FillControlToClientArea = False
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 555)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(348, 14)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(1, 14)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(-1, 0, 0, 0)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(344, 14)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.lblSubTotal
        Me.LayoutControlItem16.FillControlToClientArea = False
        Me.LayoutControlItem16.Location = New System.Drawing.Point(119, 569)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(256, 27)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(50, 27)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem16.Size = New System.Drawing.Size(225, 31)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'lciLblDescontoTexto
        '
        Me.lciLblDescontoTexto.Control = Me.lblDescontoTexto
        Me.lciLblDescontoTexto.FillControlToClientArea = False
        Me.lciLblDescontoTexto.Location = New System.Drawing.Point(0, 600)
        Me.lciLblDescontoTexto.MaxSize = New System.Drawing.Size(124, 31)
        Me.lciLblDescontoTexto.MinSize = New System.Drawing.Size(124, 31)
        Me.lciLblDescontoTexto.Name = "lciLblDescontoTexto"
        Me.lciLblDescontoTexto.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciLblDescontoTexto.Size = New System.Drawing.Size(124, 31)
        Me.lciLblDescontoTexto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLblDescontoTexto.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblDescontoTexto.TextVisible = False
        '
        'lciLblDesconto
        '
        Me.lciLblDesconto.Control = Me.lblDesconto
        Me.lciLblDesconto.FillControlToClientArea = False
        Me.lciLblDesconto.Location = New System.Drawing.Point(124, 600)
        Me.lciLblDesconto.MaxSize = New System.Drawing.Size(227, 27)
        Me.lciLblDesconto.MinSize = New System.Drawing.Size(50, 27)
        Me.lciLblDesconto.Name = "lciLblDesconto"
        Me.lciLblDesconto.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciLblDesconto.Size = New System.Drawing.Size(220, 31)
        Me.lciLblDesconto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLblDesconto.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblDesconto.TextVisible = False
        '
        'lciLblAcrescimoTexto
        '
        Me.lciLblAcrescimoTexto.Control = Me.lblAcrescimoTexto
        Me.lciLblAcrescimoTexto.FillControlToClientArea = False
        Me.lciLblAcrescimoTexto.Location = New System.Drawing.Point(0, 631)
        Me.lciLblAcrescimoTexto.MaxSize = New System.Drawing.Size(124, 31)
        Me.lciLblAcrescimoTexto.MinSize = New System.Drawing.Size(124, 31)
        Me.lciLblAcrescimoTexto.Name = "lciLblAcrescimoTexto"
        Me.lciLblAcrescimoTexto.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciLblAcrescimoTexto.Size = New System.Drawing.Size(124, 31)
        Me.lciLblAcrescimoTexto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLblAcrescimoTexto.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblAcrescimoTexto.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.lblAcrescimo
        Me.LayoutControlItem20.FillControlToClientArea = False
        Me.LayoutControlItem20.Location = New System.Drawing.Point(124, 631)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(226, 27)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(2, 27)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem20.Size = New System.Drawing.Size(220, 31)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'lciLblServicoTexto
        '
        Me.lciLblServicoTexto.Control = Me.lblServicoTexto
        Me.lciLblServicoTexto.FillControlToClientArea = False
        Me.lciLblServicoTexto.Location = New System.Drawing.Point(0, 662)
        Me.lciLblServicoTexto.MaxSize = New System.Drawing.Size(119, 31)
        Me.lciLblServicoTexto.MinSize = New System.Drawing.Size(119, 31)
        Me.lciLblServicoTexto.Name = "lciLblServicoTexto"
        Me.lciLblServicoTexto.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciLblServicoTexto.Size = New System.Drawing.Size(119, 31)
        Me.lciLblServicoTexto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLblServicoTexto.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblServicoTexto.TextVisible = False
        '
        'lciLblServico
        '
        Me.lciLblServico.AppearanceItemCaption.BackColor = System.Drawing.Color.Transparent
        Me.lciLblServico.AppearanceItemCaption.Options.UseBackColor = True
        Me.lciLblServico.Control = Me.lblServico
        Me.lciLblServico.FillControlToClientArea = False
        Me.lciLblServico.Location = New System.Drawing.Point(119, 662)
        Me.lciLblServico.MaxSize = New System.Drawing.Size(224, 27)
        Me.lciLblServico.MinSize = New System.Drawing.Size(120, 27)
        Me.lciLblServico.Name = "lciLblServico"
        Me.lciLblServico.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciLblServico.Size = New System.Drawing.Size(225, 31)
        Me.lciLblServico.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLblServico.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblServico.TextVisible = False
        '
        'lciLblEspacoServico
        '
        Me.lciLblEspacoServico.Control = Me.lblEspacoServico
        Me.lciLblEspacoServico.Location = New System.Drawing.Point(0, 693)
        Me.lciLblEspacoServico.MaxSize = New System.Drawing.Size(342, 10)
        Me.lciLblEspacoServico.MinSize = New System.Drawing.Size(50, 10)
        Me.lciLblEspacoServico.Name = "lciLblEspacoServico"
        Me.lciLblEspacoServico.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciLblEspacoServico.Size = New System.Drawing.Size(344, 10)
        Me.lciLblEspacoServico.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLblEspacoServico.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblEspacoServico.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.AppearanceItemCaption.BackColor = System.Drawing.Color.Transparent
        Me.LayoutControlItem25.AppearanceItemCaption.Options.UseBackColor = True
        Me.LayoutControlItem25.Control = Me.lblTotalValor
        Me.LayoutControlItem25.FillControlToClientArea = False
        Me.LayoutControlItem25.Location = New System.Drawing.Point(103, 703)
        Me.LayoutControlItem25.MaxSize = New System.Drawing.Size(241, 69)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(241, 65)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem25.Size = New System.Drawing.Size(241, 65)
        Me.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.lblTotalText
        Me.LayoutControlItem24.FillControlToClientArea = False
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 703)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(103, 65)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(103, 65)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem24.Size = New System.Drawing.Size(103, 65)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.lblFantasia
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 94)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(348, 27)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(1, 27)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 0, 0, 0)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(344, 27)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.lblNomeOperador
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 121)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(1, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 0, 0, 0)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(344, 24)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'lciFechamentoConta
        '
        Me.lciFechamentoConta.Control = Me.btnFechamentoConta
        Me.lciFechamentoConta.Location = New System.Drawing.Point(172, 175)
        Me.lciFechamentoConta.MaxSize = New System.Drawing.Size(0, 50)
        Me.lciFechamentoConta.MinSize = New System.Drawing.Size(40, 50)
        Me.lciFechamentoConta.Name = "lciFechamentoConta"
        Me.lciFechamentoConta.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciFechamentoConta.Size = New System.Drawing.Size(86, 50)
        Me.lciFechamentoConta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFechamentoConta.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFechamentoConta.TextVisible = False
        '
        'lciBtnNovaVenda
        '
        Me.lciBtnNovaVenda.Control = Me.btnNovaVenda
        Me.lciBtnNovaVenda.Location = New System.Drawing.Point(0, 175)
        Me.lciBtnNovaVenda.MaxSize = New System.Drawing.Size(0, 50)
        Me.lciBtnNovaVenda.MinSize = New System.Drawing.Size(40, 50)
        Me.lciBtnNovaVenda.Name = "lciBtnNovaVenda"
        Me.lciBtnNovaVenda.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnNovaVenda.Size = New System.Drawing.Size(86, 50)
        Me.lciBtnNovaVenda.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnNovaVenda.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnNovaVenda.TextVisible = False
        '
        'lciMenuElevado
        '
        Me.lciMenuElevado.Control = Me.btnMenuElevado
        Me.lciMenuElevado.Location = New System.Drawing.Point(0, 24)
        Me.lciMenuElevado.MaxSize = New System.Drawing.Size(90, 60)
        Me.lciMenuElevado.MinSize = New System.Drawing.Size(90, 60)
        Me.lciMenuElevado.Name = "lciMenuElevado"
        Me.lciMenuElevado.Padding = New DevExpress.XtraLayout.Utils.Padding(-10, 0, -10, 0)
        Me.lciMenuElevado.Size = New System.Drawing.Size(90, 60)
        Me.lciMenuElevado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMenuElevado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciMenuElevado.TextVisible = False
        '
        'lcilblNumeroMesaCartao
        '
        Me.lcilblNumeroMesaCartao.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcilblNumeroMesaCartao.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcilblNumeroMesaCartao.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.lcilblNumeroMesaCartao.AppearanceItemCaption.Options.UseBackColor = True
        Me.lcilblNumeroMesaCartao.AppearanceItemCaption.Options.UseFont = True
        Me.lcilblNumeroMesaCartao.AppearanceItemCaption.Options.UseForeColor = True
        Me.lcilblNumeroMesaCartao.Control = Me.lblNumeroMesaCartao
        Me.lcilblNumeroMesaCartao.Location = New System.Drawing.Point(0, 225)
        Me.lcilblNumeroMesaCartao.MaxSize = New System.Drawing.Size(0, 30)
        Me.lcilblNumeroMesaCartao.MinSize = New System.Drawing.Size(169, 20)
        Me.lcilblNumeroMesaCartao.Name = "lcilblNumeroMesaCartao"
        Me.lcilblNumeroMesaCartao.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcilblNumeroMesaCartao.Size = New System.Drawing.Size(344, 20)
        Me.lcilblNumeroMesaCartao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcilblNumeroMesaCartao.Text = "    Cartão"
        Me.lcilblNumeroMesaCartao.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lcilblNumeroMesaCartao.TextSize = New System.Drawing.Size(60, 20)
        Me.lcilblNumeroMesaCartao.TextToControlDistance = 0
        '
        'lciGrdCtrlProdutosCv
        '
        Me.lciGrdCtrlProdutosCv.Control = Me.grdControlProdutosCv
        Me.lciGrdCtrlProdutosCv.Location = New System.Drawing.Point(0, 245)
        Me.lciGrdCtrlProdutosCv.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGrdCtrlProdutosCv.Name = "lciGrdCtrlProdutosCv"
        Me.lciGrdCtrlProdutosCv.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciGrdCtrlProdutosCv.Size = New System.Drawing.Size(344, 248)
    End Sub

End Class
