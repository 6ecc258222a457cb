Partial Class frm_mesa_cartao_balcao_touch
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_mesa_cartao_balcao_touch))
        Me.btnMenos = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.btnMais = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.quantidade = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.valor_unitario = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.observacao_pedido = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.descricao_produto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.btnExcluirProdutos = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.total = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.btnEdit = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tipo_produto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.principal_id = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.id = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.codigoProduto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.subGrupo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.excluido = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.desconto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.quantidade_texto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.nome_atendente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.datahora_pedido = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.pedido_finalizado = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.mesa = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.btnExcluiObs = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.pnlCarrinho = New DevExpress.XtraEditors.PanelControl()
        Me.lcBasePnlCarrinho = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlProdutosCv = New DevExpress.XtraGrid.GridControl()
        Me.ltViewProdutos = New DevExpress.XtraGrid.Views.Layout.LayoutView()
        Me.columnId = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_columnId = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.columnDescricaoProduto = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_columnDescricaoProduto = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.columnPreco = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_columnPreco = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.columnQuantidade = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_columnQuantidade = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.columnTotal = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_columnTotal = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.columnObservacao = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_columnObservacao = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.columnBtnMais = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.lvBtnMais = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.columnBtnMenos = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.lvBtnMenos = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.columnBtnExcluirProdutos = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_columnBtnExcluirProdutos = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.columnBtnExcluiObs = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_columnBtnExcluiObs = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.columnCodigoProduto = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_columnCodigoProduto = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.columnSubgrupo = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_columnSubgrupo = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.columnExcluido = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_columnExcluido = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.columnDesconto = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_columnDesconto = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.columnTipoProduto = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_columnTipoProduto = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.ColumnBtnEdit = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.lvBtnEdit = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.columnPrincipalId = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_columnPrincipalId = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.columnQuantidadeTexto = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_columnQuantidadeTexto = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.columnCodigoAtendente = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_columnCodigoAtendente = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.columnNomeAtendente = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_columnNomeAtendente = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.columnDataPedido = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_columnDataPedido = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.columnPedidoFinalizado = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_columnPedidoFinalizado = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.columnMesa = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_columnMesa = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.columnPosicao = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_columnPosicao = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.columnObrigatorioId = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.columnAdicionaisId = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn1_1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewCard1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard()
        Me.item2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.lblNumeroMesaCartao = New DevExpress.XtraEditors.LabelControl()
        Me.btnMenuElevado = New DevExpress.XtraEditors.SimpleButton()
        Me.lblSubTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblSubTotalTexto = New DevExpress.XtraEditors.LabelControl()
        Me.lblEspaco3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalValor = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalText = New DevExpress.XtraEditors.LabelControl()
        Me.lblEspacoServico = New DevExpress.XtraEditors.LabelControl()
        Me.lblDataHora = New DevExpress.XtraEditors.LabelControl()
        Me.lblServicoTexto = New DevExpress.XtraEditors.LabelControl()
        Me.lblServico = New DevExpress.XtraEditors.LabelControl()
        Me.lblAcrescimo = New DevExpress.XtraEditors.LabelControl()
        Me.lblAcrescimoTexto = New DevExpress.XtraEditors.LabelControl()
        Me.lblNomeServidor = New DevExpress.XtraEditors.LabelControl()
        Me.lblDesconto = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescontoTexto = New DevExpress.XtraEditors.LabelControl()
        Me.lblNumeroCaixa = New DevExpress.XtraEditors.LabelControl()
        Me.lblFantasia = New DevExpress.XtraEditors.LabelControl()
        Me.lblNomeOperador = New DevExpress.XtraEditors.LabelControl()
        Me.btnNovaVenda = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDesconto = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFechamentoConta = New DevExpress.XtraEditors.SimpleButton()
        Me.pctEspacoTotal = New DevExpress.XtraEditors.PictureEdit()
        Me.btnFinalizar = New DevExpress.XtraEditors.SimpleButton()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.tvProdutos = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.codigo_atendente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.posicao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.lblVersao = New DevExpress.XtraEditors.LabelControl()
        Me.pcLogo = New DevExpress.XtraEditors.PictureEdit()
        Me.lcGrpBasePnlCarrinho = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblVersao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnDesconto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFinalizar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGridProdutos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblSubTotalTexto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblDescontoTexto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblDesconto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblAcrescimoTexto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblServicoTexto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblServico = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblEspacoServico = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFechamentoConta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnNovaVenda = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMenuElevado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcilblNumeroMesaCartao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdCtrlProdutosCv = New DevExpress.XtraLayout.LayoutControlItem()
        Me.pagFrameBase = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.pagFechamentoCaixa = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.pagRelatorios = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.pagSubGrupoProdutos = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciFrameBase = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPnlCarrinho = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.tmrHora = New System.Windows.Forms.Timer()
        Me.tmrSpoolImpressor = New System.Windows.Forms.Timer()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.pnlCarrinho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCarrinho.SuspendLayout()
        CType(Me.lcBasePnlCarrinho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBasePnlCarrinho.SuspendLayout()
        CType(Me.grdControlProdutosCv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ltViewProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_columnId, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_columnDescricaoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_columnPreco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_columnQuantidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_columnTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_columnObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lvBtnMais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lvBtnMenos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_columnBtnExcluirProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_columnBtnExcluiObs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_columnCodigoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_columnSubgrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_columnExcluido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_columnDesconto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_columnTipoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lvBtnEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_columnPrincipalId, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_columnQuantidadeTexto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_columnCodigoAtendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_columnNomeAtendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_columnDataPedido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_columnPedidoFinalizado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_columnMesa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_columnPosicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewCard1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctEspacoTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcLogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBasePnlCarrinho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblVersao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnDesconto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFinalizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGridProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblSubTotalTexto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblDescontoTexto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblDesconto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblAcrescimoTexto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblServicoTexto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblServico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblEspacoServico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFechamentoConta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnNovaVenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMenuElevado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcilblNumeroMesaCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdCtrlProdutosCv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pagFrameBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pagFrameBase.SuspendLayout()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFrameBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPnlCarrinho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnMenos
        '
        Me.btnMenos.ColumnEdit = Me.RepositoryItemButtonEdit1
        Me.btnMenos.FieldName = "btnMenos"
        Me.btnMenos.ImageOptions.Image = My.Resources.Resources.btnMenos30Traco
        Me.btnMenos.Name = "btnMenos"
        Me.btnMenos.Visible = True
        Me.btnMenos.VisibleIndex = 7
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        Me.RepositoryItemButtonEdit1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        Me.RepositoryItemButtonEdit1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'btnMais
        '
        Me.btnMais.ColumnEdit = Me.RepositoryItemButtonEdit1
        Me.btnMais.FieldName = "btnMais"
        Me.btnMais.ImageOptions.Image = CType(resources.GetObject("btnMais.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMais.Name = "btnMais"
        Me.btnMais.Visible = True
        Me.btnMais.VisibleIndex = 6
        '
        'quantidade
        '
        Me.quantidade.FieldName = "quantidade"
        Me.quantidade.Name = "quantidade"
        Me.quantidade.Visible = True
        Me.quantidade.VisibleIndex = 3
        '
        'valor_unitario
        '
        Me.valor_unitario.DisplayFormat.FormatString = "{0:c2}"
        Me.valor_unitario.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valor_unitario.FieldName = "valor_unitario"
        Me.valor_unitario.Name = "valor_unitario"
        Me.valor_unitario.Visible = True
        Me.valor_unitario.VisibleIndex = 2
        '
        'observacao_pedido
        '
        Me.observacao_pedido.FieldName = "observacao_pedido"
        Me.observacao_pedido.Name = "observacao_pedido"
        Me.observacao_pedido.Visible = True
        Me.observacao_pedido.VisibleIndex = 5
        '
        'descricao_produto
        '
        Me.descricao_produto.FieldName = "descricao_produto"
        Me.descricao_produto.Name = "descricao_produto"
        Me.descricao_produto.Visible = True
        Me.descricao_produto.VisibleIndex = 1
        '
        'btnExcluirProdutos
        '
        Me.btnExcluirProdutos.ColumnEdit = Me.RepositoryItemButtonEdit1
        Me.btnExcluirProdutos.FieldName = "btnExcluirProdutos"
        Me.btnExcluirProdutos.Name = "btnExcluirProdutos"
        Me.btnExcluirProdutos.Visible = True
        Me.btnExcluirProdutos.VisibleIndex = 8
        '
        'total
        '
        Me.total.DisplayFormat.FormatString = "{0:c2}"
        Me.total.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.total.FieldName = "total"
        Me.total.Name = "total"
        Me.total.Visible = True
        Me.total.VisibleIndex = 4
        '
        'btnEdit
        '
        Me.btnEdit.FieldName = "btnEdit"
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Visible = True
        Me.btnEdit.VisibleIndex = 15
        '
        'tipo_produto
        '
        Me.tipo_produto.Caption = "tipo_produto"
        Me.tipo_produto.FieldName = "tipo_produto"
        Me.tipo_produto.Name = "tipo_produto"
        Me.tipo_produto.Visible = True
        Me.tipo_produto.VisibleIndex = 14
        '
        'principal_id
        '
        Me.principal_id.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.principal_id.FieldName = "principal_id"
        Me.principal_id.Name = "principal_id"
        Me.principal_id.Visible = True
        Me.principal_id.VisibleIndex = 16
        '
        'id
        '
        Me.id.FieldName = "id"
        Me.id.Name = "id"
        Me.id.Visible = True
        Me.id.VisibleIndex = 0
        '
        'codigoProduto
        '
        Me.codigoProduto.FieldName = "codigo_produto"
        Me.codigoProduto.Name = "codigoProduto"
        Me.codigoProduto.Visible = True
        Me.codigoProduto.VisibleIndex = 10
        '
        'subGrupo
        '
        Me.subGrupo.FieldName = "subgrupo"
        Me.subGrupo.Name = "subGrupo"
        Me.subGrupo.Visible = True
        Me.subGrupo.VisibleIndex = 11
        '
        'excluido
        '
        Me.excluido.Caption = "excluido"
        Me.excluido.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.excluido.FieldName = "excluido"
        Me.excluido.Name = "excluido"
        Me.excluido.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.excluido.Visible = True
        Me.excluido.VisibleIndex = 12
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.RepositoryItemCheckEdit1.DisplayValueChecked = "1"
        Me.RepositoryItemCheckEdit1.DisplayValueUnchecked = "0"
        Me.RepositoryItemCheckEdit1.ImageOptions.ImageChecked = CType(resources.GetObject("RepositoryItemCheckEdit1.ImageOptions.ImageChecked"), System.Drawing.Image)
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'desconto
        '
        Me.desconto.Caption = "desconto"
        Me.desconto.DisplayFormat.FormatString = "{0:c2}"
        Me.desconto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.desconto.FieldName = "desconto"
        Me.desconto.Name = "desconto"
        Me.desconto.Visible = True
        Me.desconto.VisibleIndex = 13
        '
        'quantidade_texto
        '
        Me.quantidade_texto.FieldName = "quantidade_texto"
        Me.quantidade_texto.Name = "quantidade_texto"
        Me.quantidade_texto.Visible = True
        Me.quantidade_texto.VisibleIndex = 17
        '
        'nome_atendente
        '
        Me.nome_atendente.FieldName = "nome_atendente"
        Me.nome_atendente.Name = "nome_atendente"
        Me.nome_atendente.Visible = True
        Me.nome_atendente.VisibleIndex = 19
        '
        'datahora_pedido
        '
        Me.datahora_pedido.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.datahora_pedido.FieldName = "datahora_pedido"
        Me.datahora_pedido.Name = "datahora_pedido"
        Me.datahora_pedido.Visible = True
        Me.datahora_pedido.VisibleIndex = 20
        '
        'pedido_finalizado
        '
        Me.pedido_finalizado.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.pedido_finalizado.FieldName = "pedido_finalizado"
        Me.pedido_finalizado.Name = "pedido_finalizado"
        Me.pedido_finalizado.Visible = True
        Me.pedido_finalizado.VisibleIndex = 21
        '
        'mesa
        '
        Me.mesa.Caption = "Mesa/Cartão: "
        Me.mesa.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.mesa.FieldName = "mesa"
        Me.mesa.Name = "mesa"
        Me.mesa.Visible = True
        Me.mesa.VisibleIndex = 22
        '
        'btnExcluiObs
        '
        Me.btnExcluiObs.ColumnEdit = Me.RepositoryItemButtonEdit1
        Me.btnExcluiObs.FieldName = "btnExcluiObs"
        Me.btnExcluiObs.Name = "btnExcluiObs"
        Me.btnExcluiObs.Visible = True
        Me.btnExcluiObs.VisibleIndex = 9
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.BackColor = System.Drawing.Color.Transparent
        Me.lcBase.Controls.Add(Me.pnlCarrinho)
        Me.lcBase.Controls.Add(Me.pagFrameBase)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 0)
        Me.lcBase.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(890, 112, 650, 748))
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1024, 768)
        Me.lcBase.TabIndex = 0
        Me.lcBase.Text = "LayoutControl1"
        '
        'pnlCarrinho
        '
        Me.pnlCarrinho.Appearance.BackColor = System.Drawing.Color.White
        Me.pnlCarrinho.Appearance.Options.UseBackColor = True
        Me.pnlCarrinho.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlCarrinho.Controls.Add(Me.lcBasePnlCarrinho)
        Me.pnlCarrinho.Location = New System.Drawing.Point(0, 0)
        Me.pnlCarrinho.MaximumSize = New System.Drawing.Size(344, 0)
        Me.pnlCarrinho.MinimumSize = New System.Drawing.Size(344, 0)
        Me.pnlCarrinho.Name = "pnlCarrinho"
        Me.pnlCarrinho.Size = New System.Drawing.Size(344, 768)
        Me.pnlCarrinho.TabIndex = 44
        '
        'lcBasePnlCarrinho
        '
        Me.lcBasePnlCarrinho.AllowCustomization = False
        Me.lcBasePnlCarrinho.Controls.Add(Me.grdControlProdutosCv)
        Me.lcBasePnlCarrinho.Controls.Add(Me.lblNumeroMesaCartao)
        Me.lcBasePnlCarrinho.Controls.Add(Me.btnMenuElevado)
        Me.lcBasePnlCarrinho.Controls.Add(Me.lblSubTotal)
        Me.lcBasePnlCarrinho.Controls.Add(Me.lblSubTotalTexto)
        Me.lcBasePnlCarrinho.Controls.Add(Me.lblEspaco3)
        Me.lcBasePnlCarrinho.Controls.Add(Me.lblTotalValor)
        Me.lcBasePnlCarrinho.Controls.Add(Me.lblTotalText)
        Me.lcBasePnlCarrinho.Controls.Add(Me.lblEspacoServico)
        Me.lcBasePnlCarrinho.Controls.Add(Me.lblDataHora)
        Me.lcBasePnlCarrinho.Controls.Add(Me.lblServicoTexto)
        Me.lcBasePnlCarrinho.Controls.Add(Me.lblServico)
        Me.lcBasePnlCarrinho.Controls.Add(Me.lblAcrescimo)
        Me.lcBasePnlCarrinho.Controls.Add(Me.lblAcrescimoTexto)
        Me.lcBasePnlCarrinho.Controls.Add(Me.lblNomeServidor)
        Me.lcBasePnlCarrinho.Controls.Add(Me.lblDesconto)
        Me.lcBasePnlCarrinho.Controls.Add(Me.lblDescontoTexto)
        Me.lcBasePnlCarrinho.Controls.Add(Me.lblNumeroCaixa)
        Me.lcBasePnlCarrinho.Controls.Add(Me.lblFantasia)
        Me.lcBasePnlCarrinho.Controls.Add(Me.lblNomeOperador)
        Me.lcBasePnlCarrinho.Controls.Add(Me.btnNovaVenda)
        Me.lcBasePnlCarrinho.Controls.Add(Me.btnDesconto)
        Me.lcBasePnlCarrinho.Controls.Add(Me.btnFechamentoConta)
        Me.lcBasePnlCarrinho.Controls.Add(Me.pctEspacoTotal)
        Me.lcBasePnlCarrinho.Controls.Add(Me.btnFinalizar)
        Me.lcBasePnlCarrinho.Controls.Add(Me.grdControlProdutos)
        Me.lcBasePnlCarrinho.Controls.Add(Me.lblVersao)
        Me.lcBasePnlCarrinho.Controls.Add(Me.pcLogo)
        Me.lcBasePnlCarrinho.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBasePnlCarrinho.Location = New System.Drawing.Point(0, 0)
        Me.lcBasePnlCarrinho.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lcBasePnlCarrinho.Name = "lcBasePnlCarrinho"
        Me.lcBasePnlCarrinho.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(627, 239, 910, 632))
        Me.lcBasePnlCarrinho.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBasePnlCarrinho.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBasePnlCarrinho.Root = Me.lcGrpBasePnlCarrinho
        Me.lcBasePnlCarrinho.Size = New System.Drawing.Size(344, 768)
        Me.lcBasePnlCarrinho.TabIndex = 0
        Me.lcBasePnlCarrinho.Text = "LayoutControl1"
        '
        'grdControlProdutosCv
        '
        Me.grdControlProdutosCv.Location = New System.Drawing.Point(0, 245)
        Me.grdControlProdutosCv.MainView = Me.ltViewProdutos
        Me.grdControlProdutosCv.Name = "grdControlProdutosCv"
        Me.grdControlProdutosCv.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit2})
        Me.grdControlProdutosCv.Size = New System.Drawing.Size(344, 248)
        Me.grdControlProdutosCv.TabIndex = 46
        Me.grdControlProdutosCv.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ltViewProdutos})
        '
        'ltViewProdutos
        '
        Me.ltViewProdutos.Appearance.FieldValue.Options.UseTextOptions = True
        Me.ltViewProdutos.Appearance.FieldValue.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ltViewProdutos.Appearance.SeparatorLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ltViewProdutos.Appearance.SeparatorLine.Options.UseBackColor = True
        Me.ltViewProdutos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ltViewProdutos.CardHorzInterval = 0
        Me.ltViewProdutos.CardMinSize = New System.Drawing.Size(110, 90)
        Me.ltViewProdutos.CardVertInterval = 0
        Me.ltViewProdutos.Columns.AddRange(New DevExpress.XtraGrid.Columns.LayoutViewColumn() {Me.columnId, Me.columnDescricaoProduto, Me.columnPreco, Me.columnQuantidade, Me.columnTotal, Me.columnObservacao, Me.columnBtnMais, Me.columnBtnMenos, Me.columnBtnExcluirProdutos, Me.columnBtnExcluiObs, Me.columnCodigoProduto, Me.columnSubgrupo, Me.columnExcluido, Me.columnDesconto, Me.columnTipoProduto, Me.ColumnBtnEdit, Me.columnPrincipalId, Me.columnQuantidadeTexto, Me.columnCodigoAtendente, Me.columnNomeAtendente, Me.columnDataPedido, Me.columnPedidoFinalizado, Me.columnMesa, Me.columnPosicao, Me.columnObrigatorioId, Me.columnAdicionaisId})
        Me.ltViewProdutos.DetailAutoHeight = False
        Me.ltViewProdutos.GridControl = Me.grdControlProdutosCv
        Me.ltViewProdutos.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_columnId, Me.layoutViewField_columnCodigoProduto, Me.layoutViewField_columnSubgrupo, Me.layoutViewField_columnDesconto, Me.layoutViewField_columnTipoProduto, Me.layoutViewField_columnPrincipalId, Me.layoutViewField_columnQuantidadeTexto, Me.layoutViewField_columnCodigoAtendente, Me.layoutViewField_columnNomeAtendente, Me.layoutViewField_columnDataPedido, Me.layoutViewField_columnPedidoFinalizado, Me.layoutViewField_columnMesa, Me.layoutViewField_columnPosicao, Me.layoutViewField_columnBtnExcluiObs, Me.layoutViewField_LayoutViewColumn1, Me.layoutViewField_LayoutViewColumn1_1})
        Me.ltViewProdutos.Name = "ltViewProdutos"
        Me.ltViewProdutos.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.ltViewProdutos.OptionsBehavior.AllowExpandCollapse = False
        Me.ltViewProdutos.OptionsBehavior.AllowRuntimeCustomization = False
        Me.ltViewProdutos.OptionsBehavior.AutoSelectAllInEditor = False
        Me.ltViewProdutos.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDown
        Me.ltViewProdutos.OptionsBehavior.ScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.ltViewProdutos.OptionsCustomization.AllowFilter = False
        Me.ltViewProdutos.OptionsCustomization.AllowSort = False
        Me.ltViewProdutos.OptionsCustomization.ShowGroupCardCaptions = False
        Me.ltViewProdutos.OptionsCustomization.ShowGroupCardIndents = False
        Me.ltViewProdutos.OptionsCustomization.ShowGroupCards = False
        Me.ltViewProdutos.OptionsCustomization.ShowGroupFields = False
        Me.ltViewProdutos.OptionsCustomization.ShowGroupHiddenItems = False
        Me.ltViewProdutos.OptionsCustomization.ShowGroupLayout = False
        Me.ltViewProdutos.OptionsCustomization.ShowGroupLayoutTreeView = False
        Me.ltViewProdutos.OptionsCustomization.ShowGroupView = False
        Me.ltViewProdutos.OptionsCustomization.ShowResetShrinkButtons = False
        Me.ltViewProdutos.OptionsCustomization.ShowSaveLoadLayoutButtons = False
        Me.ltViewProdutos.OptionsFilter.AllowColumnMRUFilterList = False
        Me.ltViewProdutos.OptionsFilter.AllowFilterEditor = False
        Me.ltViewProdutos.OptionsFilter.AllowFilterIncrementalSearch = False
        Me.ltViewProdutos.OptionsFilter.AllowMRUFilterList = False
        Me.ltViewProdutos.OptionsFilter.AllowMultiSelectInCheckedFilterPopup = False
        Me.ltViewProdutos.OptionsFilter.FilterEditorUseMenuForOperandsAndOperators = False
        Me.ltViewProdutos.OptionsFilter.ShowAllTableValuesInCheckedFilterPopup = False
        Me.ltViewProdutos.OptionsItemText.AlignMode = DevExpress.XtraGrid.Views.[Layout].FieldTextAlignMode.AutoSize
        Me.ltViewProdutos.OptionsItemText.TextToControlDistance = 0
        Me.ltViewProdutos.OptionsMultiRecordMode.StretchCardToViewWidth = True
        Me.ltViewProdutos.OptionsSingleRecordMode.CardAlignment = DevExpress.XtraGrid.Views.[Layout].CardsAlignment.Near
        Me.ltViewProdutos.OptionsView.AllowHotTrackFields = False
        Me.ltViewProdutos.OptionsView.AnimationType = DevExpress.XtraGrid.Views.Base.GridAnimationType.NeverAnimate
        Me.ltViewProdutos.OptionsView.CardArrangeRule = DevExpress.XtraGrid.Views.[Layout].LayoutCardArrangeRule.AllowPartialCards
        Me.ltViewProdutos.OptionsView.CardsAlignment = DevExpress.XtraGrid.Views.[Layout].CardsAlignment.Near
        Me.ltViewProdutos.OptionsView.ContentAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.ltViewProdutos.OptionsView.FocusRectStyle = DevExpress.XtraGrid.Views.[Layout].FocusRectStyle.None
        Me.ltViewProdutos.OptionsView.ShowCardBorderIfCaptionHidden = False
        Me.ltViewProdutos.OptionsView.ShowCardCaption = False
        Me.ltViewProdutos.OptionsView.ShowCardExpandButton = False
        Me.ltViewProdutos.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.ltViewProdutos.OptionsView.ShowHeaderPanel = False
        Me.ltViewProdutos.OptionsView.ViewMode = DevExpress.XtraGrid.Views.[Layout].LayoutViewMode.Column
        Me.ltViewProdutos.PaintStyleName = "UltraFlat"
        Me.ltViewProdutos.TemplateCard = Me.LayoutViewCard1
        '
        'columnId
        '
        Me.columnId.Caption = "Id"
        Me.columnId.FieldName = "id"
        Me.columnId.LayoutViewField = Me.layoutViewField_columnId
        Me.columnId.Name = "columnId"
        '
        'layoutViewField_columnId
        '
        Me.layoutViewField_columnId.EditorPreferredWidth = 20
        Me.layoutViewField_columnId.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_columnId.Name = "layoutViewField_columnId"
        Me.layoutViewField_columnId.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutViewField_columnId.Size = New System.Drawing.Size(354, 110)
        Me.layoutViewField_columnId.TextSize = New System.Drawing.Size(91, 13)
        '
        'columnDescricaoProduto
        '
        Me.columnDescricaoProduto.AppearanceCell.Font = New System.Drawing.Font("Roboto", 12.0!)
        Me.columnDescricaoProduto.AppearanceCell.Options.UseFont = True
        Me.columnDescricaoProduto.AppearanceCell.Options.UseTextOptions = True
        Me.columnDescricaoProduto.AppearanceCell.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.columnDescricaoProduto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.columnDescricaoProduto.Caption = "Descrição"
        Me.columnDescricaoProduto.FieldName = "descricao_produto"
        Me.columnDescricaoProduto.LayoutViewField = Me.layoutViewField_columnDescricaoProduto
        Me.columnDescricaoProduto.Name = "columnDescricaoProduto"
        Me.columnDescricaoProduto.OptionsColumn.AllowEdit = False
        '
        'layoutViewField_columnDescricaoProduto
        '
        Me.layoutViewField_columnDescricaoProduto.EditorPreferredWidth = 354
        Me.layoutViewField_columnDescricaoProduto.HighlightFocusedItem = DevExpress.Utils.DefaultBoolean.[False]
        Me.layoutViewField_columnDescricaoProduto.Location = New System.Drawing.Point(0, 30)
        Me.layoutViewField_columnDescricaoProduto.Name = "layoutViewField_columnDescricaoProduto"
        Me.layoutViewField_columnDescricaoProduto.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutViewField_columnDescricaoProduto.Size = New System.Drawing.Size(354, 20)
        Me.layoutViewField_columnDescricaoProduto.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutViewField_columnDescricaoProduto.TextVisible = False
        '
        'columnPreco
        '
        Me.columnPreco.AppearanceCell.Font = New System.Drawing.Font("Roboto", 9.75!)
        Me.columnPreco.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.columnPreco.AppearanceCell.Options.UseFont = True
        Me.columnPreco.AppearanceCell.Options.UseForeColor = True
        Me.columnPreco.AppearanceCell.Options.UseTextOptions = True
        Me.columnPreco.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.columnPreco.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.columnPreco.Caption = "Preço"
        Me.columnPreco.DisplayFormat.FormatString = "N2"
        Me.columnPreco.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.columnPreco.FieldName = "valor_unitario"
        Me.columnPreco.LayoutViewField = Me.layoutViewField_columnPreco
        Me.columnPreco.Name = "columnPreco"
        Me.columnPreco.OptionsColumn.AllowEdit = False
        '
        'layoutViewField_columnPreco
        '
        Me.layoutViewField_columnPreco.EditorPreferredWidth = 207
        Me.layoutViewField_columnPreco.HighlightFocusedItem = DevExpress.Utils.DefaultBoolean.[False]
        Me.layoutViewField_columnPreco.Location = New System.Drawing.Point(20, 0)
        Me.layoutViewField_columnPreco.Name = "layoutViewField_columnPreco"
        Me.layoutViewField_columnPreco.OptionsTableLayoutItem.RowIndex = 3
        Me.layoutViewField_columnPreco.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutViewField_columnPreco.Size = New System.Drawing.Size(207, 20)
        Me.layoutViewField_columnPreco.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layoutViewField_columnPreco.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutViewField_columnPreco.TextToControlDistance = 0
        Me.layoutViewField_columnPreco.TextVisible = False
        '
        'columnQuantidade
        '
        Me.columnQuantidade.AppearanceCell.Font = New System.Drawing.Font("Roboto", 15.75!)
        Me.columnQuantidade.AppearanceCell.Options.UseFont = True
        Me.columnQuantidade.AppearanceCell.Options.UseTextOptions = True
        Me.columnQuantidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.columnQuantidade.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.columnQuantidade.Caption = "Quantidade"
        Me.columnQuantidade.FieldName = "quantidade"
        Me.columnQuantidade.LayoutViewField = Me.layoutViewField_columnQuantidade
        Me.columnQuantidade.Name = "columnQuantidade"
        Me.columnQuantidade.OptionsColumn.AllowEdit = False
        '
        'layoutViewField_columnQuantidade
        '
        Me.layoutViewField_columnQuantidade.EditorPreferredWidth = 47
        Me.layoutViewField_columnQuantidade.HighlightFocusedItem = DevExpress.Utils.DefaultBoolean.[False]
        Me.layoutViewField_columnQuantidade.Location = New System.Drawing.Point(266, 0)
        Me.layoutViewField_columnQuantidade.Name = "layoutViewField_columnQuantidade"
        Me.layoutViewField_columnQuantidade.OptionsTableLayoutItem.RowIndex = 2
        Me.layoutViewField_columnQuantidade.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutViewField_columnQuantidade.Size = New System.Drawing.Size(47, 20)
        Me.layoutViewField_columnQuantidade.TextLocation = DevExpress.Utils.Locations.Left
        Me.layoutViewField_columnQuantidade.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutViewField_columnQuantidade.TextVisible = False
        '
        'columnTotal
        '
        Me.columnTotal.AppearanceCell.Font = New System.Drawing.Font("Roboto", 12.0!)
        Me.columnTotal.AppearanceCell.Options.UseFont = True
        Me.columnTotal.AppearanceCell.Options.UseTextOptions = True
        Me.columnTotal.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.columnTotal.Caption = "Total"
        Me.columnTotal.DisplayFormat.FormatString = "N2"
        Me.columnTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.columnTotal.FieldName = "total"
        Me.columnTotal.LayoutViewField = Me.layoutViewField_columnTotal
        Me.columnTotal.Name = "columnTotal"
        Me.columnTotal.OptionsColumn.AllowEdit = False
        '
        'layoutViewField_columnTotal
        '
        Me.layoutViewField_columnTotal.EditorPreferredWidth = 264
        Me.layoutViewField_columnTotal.Location = New System.Drawing.Point(90, 70)
        Me.layoutViewField_columnTotal.Name = "layoutViewField_columnTotal"
        Me.layoutViewField_columnTotal.OptionsTableLayoutItem.ColumnIndex = 1
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
