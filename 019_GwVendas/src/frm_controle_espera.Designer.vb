Imports GwFormControles
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_controle_espera
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition4 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim ContextItem1 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_controle_espera))
        Dim TableColumnDefinition5 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition6 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition7 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition8 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition3 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan1 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan2 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement6 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement7 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement8 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement9 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement10 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement11 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lciBase = New DevExpress.XtraLayout.LayoutControl()
        Me.txtTituloNew = New GwTextComLinha()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.tvProdutos = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.descricao_produto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.observacao_pedido = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.unidade_venda = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.valor_unitario = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.quantidade = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.total_com_servico_produto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.grdControlTitulo = New DevExpress.XtraGrid.GridControl()
        Me.tvTitulo = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.espera_identificacao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.espera_datahora = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.total_com_servico = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.numero_pedido = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.codigo_operador = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.nome_operador = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.btnConfirmar = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.pcTeclado = New DevExpress.XtraEditors.PanelControl()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciPainel = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGridTitulos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGridProdutos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTituloEspera = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnSelecionar = New GwContoles.GwBotoesRodape()
        Me.btnGravarNew = New GwContoles.GwBotoesRodape()
        Me.lcgRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.espacoEsquerdoRodape = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnGravar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnSelecionar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New GwBotaoMenuFechar()
        Me.tituloForm = New GwTituloSuperiorBranco()
        Me.lcgTitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lciBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lciBase.SuspendLayout()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPainel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGridTitulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGridProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTituloEspera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEsquerdoRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnGravar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnSelecionar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseTitulo.SuspendLayout()
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'descricao_produto
        '
        Me.descricao_produto.FieldName = "descricao_produto"
        Me.descricao_produto.Name = "descricao_produto"
        Me.descricao_produto.Visible = True
        Me.descricao_produto.VisibleIndex = 0
        '
        'quantidade
        '
        Me.quantidade.DisplayFormat.FormatString = "{0:n2}"
        Me.quantidade.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.quantidade.FieldName = "quantidade"
        Me.quantidade.Name = "quantidade"
        Me.quantidade.Visible = True
        Me.quantidade.VisibleIndex = 4
        '
        'total_com_servico_produto
        '
        Me.total_com_servico_produto.DisplayFormat.FormatString = "{0:c2}"
        Me.total_com_servico_produto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.total_com_servico_produto.FieldName = "total_com_servico"
        Me.total_com_servico_produto.Name = "total_com_servico_produto"
        Me.total_com_servico_produto.Visible = True
        Me.total_com_servico_produto.VisibleIndex = 5
        '
        'espera_identificacao
        '
        Me.espera_identificacao.FieldName = "espera_identificacao"
        Me.espera_identificacao.Name = "espera_identificacao"
        Me.espera_identificacao.Visible = True
        Me.espera_identificacao.VisibleIndex = 0
        '
        'total_com_servico
        '
        Me.total_com_servico.DisplayFormat.FormatString = "{0:c2}"
        Me.total_com_servico.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.total_com_servico.FieldName = "total_com_servico"
        Me.total_com_servico.Name = "total_com_servico"
        Me.total_com_servico.Visible = True
        Me.total_com_servico.VisibleIndex = 2
        '
        'espera_datahora
        '
        Me.espera_datahora.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.espera_datahora.FieldName = "espera_datahora"
        Me.espera_datahora.Name = "espera_datahora"
        Me.espera_datahora.Visible = True
        Me.espera_datahora.VisibleIndex = 1
        '
        'nome_operador
        '
        Me.nome_operador.FieldName = "nome_operador"
        Me.nome_operador.Name = "nome_operador"
        Me.nome_operador.Visible = True
        Me.nome_operador.VisibleIndex = 5
        '
        'numero_pedido
        '
        Me.numero_pedido.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.numero_pedido.FieldName = "numero_pedido"
        Me.numero_pedido.Name = "numero_pedido"
        Me.numero_pedido.Visible = True
        Me.numero_pedido.VisibleIndex = 3
        '
        'btnConfirmar
        '
        Me.btnConfirmar.FieldName = "btnConfirmar"
        Me.btnConfirmar.Name = "btnConfirmar"
        Me.btnConfirmar.Visible = True
        Me.btnConfirmar.VisibleIndex = 6
        '
        'lciBase
        '
        Me.lciBase.AllowCustomization = False
        Me.lciBase.Controls.Add(Me.txtTituloNew)
        Me.lciBase.Controls.Add(Me.grdControlProdutos)
        Me.lciBase.Controls.Add(Me.grdControlTitulo)
        Me.lciBase.Controls.Add(Me.pcTeclado)
        Me.lciBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lciBase.Location = New System.Drawing.Point(0, 80)
        Me.lciBase.Name = "lciBase"
        Me.lciBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(912, 386, 650, 400)
        Me.lciBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lciBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lciBase.Root = Me.lcgBase
        Me.lciBase.Size = New System.Drawing.Size(1024, 540)
        Me.lciBase.TabIndex = 2
        Me.lciBase.Text = "LayoutControl1"
        '
        'txtTituloNew
        '
        Me.txtTituloNew.BackColor = System.Drawing.Color.White
        Me.txtTituloNew.Location = New System.Drawing.Point(12, 30)
        Me.txtTituloNew.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTituloNew.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtTituloNew.MinimumSize = New System.Drawing.Size(0, 50)
        Me.txtTituloNew.Name = "txtTituloNew"
        Me.txtTituloNew.Size = New System.Drawing.Size(1000, 50)
        Me.txtTituloNew.TabIndex = 9
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(365, 310)
        Me.grdControlProdutos.MainView = Me.tvProdutos
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(647, 218)
        Me.grdControlProdutos.TabIndex = 8
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvProdutos})
        '
        'tvProdutos
        '
        Me.tvProdutos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.descricao_produto, Me.observacao_pedido, Me.unidade_venda, Me.valor_unitario, Me.quantidade, Me.total_com_servico_produto})
        Me.tvProdutos.GridControl = Me.grdControlProdutos
        Me.tvProdutos.Name = "tvProdutos"
        Me.tvProdutos.OptionsTiles.IndentBetweenGroups = 0
        Me.tvProdutos.OptionsTiles.IndentBetweenItems = 0
        Me.tvProdutos.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(2)
        Me.tvProdutos.OptionsTiles.ItemSize = New System.Drawing.Size(430, 50)
        Me.tvProdutos.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Table
        Me.tvProdutos.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvProdutos.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        TableColumnDefinition1.Length.Value = 11.0R
        TableColumnDefinition2.Length.Value = 280.0R
        TableColumnDefinition3.Length.Value = 43.0R
        TableColumnDefinition4.Length.Value = 72.0R
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition1)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition2)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition3)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition4)
        TableRowDefinition1.Length.Value = 18.0R
        Me.tvProdutos.TileRows.Add(TableRowDefinition1)
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.descricao_produto
        TileViewItemElement1.ColumnIndex = 1
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.Text = "descricao_produto"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Column = Me.quantidade
        TileViewItemElement2.ColumnIndex = 2
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement2.Text = "quantidade"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement3.Appearance.Normal.Options.UseFont = True
        TileViewItemElement3.Column = Me.total_com_servico_produto
        TileViewItemElement3.ColumnIndex = 3
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement3.Text = "total_com_servico_produto"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement4.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.BarraAzul
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScale
        TileViewItemElement4.Text = "element1"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.TextVisible = False
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement1)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement2)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement3)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement4)
        '
        'observacao_pedido
        '
        Me.observacao_pedido.FieldName = "observacao_pedido"
        Me.observacao_pedido.Name = "observacao_pedido"
        Me.observacao_pedido.Visible = True
        Me.observacao_pedido.VisibleIndex = 1
        '
        'unidade_venda
        '
        Me.unidade_venda.FieldName = "unidade_venda"
        Me.unidade_venda.Name = "unidade_venda"
        Me.unidade_venda.Visible = True
        Me.unidade_venda.VisibleIndex = 2
        '
        'valor_unitario
        '
        Me.valor_unitario.DisplayFormat.FormatString = "{0:c2}"
        Me.valor_unitario.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valor_unitario.FieldName = "valor_unitario"
        Me.valor_unitario.Name = "valor_unitario"
        Me.valor_unitario.Visible = True
        Me.valor_unitario.VisibleIndex = 3
        '
        'grdControlTitulo
        '
        Me.grdControlTitulo.Location = New System.Drawing.Point(12, 310)
        Me.grdControlTitulo.MainView = Me.tvTitulo
        Me.grdControlTitulo.Name = "grdControlTitulo"
        Me.grdControlTitulo.Size = New System.Drawing.Size(349, 218)
        Me.grdControlTitulo.TabIndex = 7
        Me.grdControlTitulo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvTitulo})
        '
        'tvTitulo
        '
        Me.tvTitulo.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.espera_identificacao, Me.espera_datahora, Me.total_com_servico, Me.numero_pedido, Me.codigo_operador, Me.nome_operador, Me.btnConfirmar})
        ContextItem1.AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Near
        ContextItem1.Id = New System.Guid("eeb25da0-7285-4276-8c73-6e66e242f5ca")
        ContextItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ContextItem1.Name = "btnConfirmar"
        ContextItem1.Padding = New System.Windows.Forms.Padding(0, 5, 10, 0)
        ContextItem1.Visibility = DevExpress.Utils.ContextItemVisibility.Visible
        Me.tvTitulo.ContextButtons.Add(ContextItem1)
        Me.tvTitulo.GridControl = Me.grdControlTitulo
        Me.tvTitulo.Name = "tvTitulo"
        Me.tvTitulo.OptionsTiles.IndentBetweenGroups = 0
        Me.tvTitulo.OptionsTiles.IndentBetweenItems = 1
        Me.tvTitulo.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(2)
        Me.tvTitulo.OptionsTiles.ItemSize = New System.Drawing.Size(388, 70)
        Me.tvTitulo.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Table
        Me.tvTitulo.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvTitulo.OptionsTiles.Padding = New System.Windows.Forms.Padding(2)
        Me.tvTitulo.OptionsTiles.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollBar
        TableColumnDefinition5.Length.Value = 9.0R
        TableColumnDefinition6.Length.Value = 245.0R
        TableColumnDefinition7.Length.Value = 78.0R
        TableColumnDefinition8.Length.Value = 32.0R
        Me.tvTitulo.TileColumns.Add(TableColumnDefinition5)
        Me.tvTitulo.TileColumns.Add(TableColumnDefinition6)
        Me.tvTitulo.TileColumns.Add(TableColumnDefinition7)
        Me.tvTitulo.TileColumns.Add(TableColumnDefinition8)
        TableRowDefinition2.Length.Value = 45.0R
        TableRowDefinition3.Length.Value = 23.0R
        Me.tvTitulo.TileRows.Add(TableRowDefinition2)
        Me.tvTitulo.TileRows.Add(TableRowDefinition3)
        TableSpan1.ColumnIndex = 1
        TableSpan1.ColumnSpan = 3
        TableSpan1.RowIndex = 1
        TableSpan2.RowSpan = 2
        Me.tvTitulo.TileSpans.Add(TableSpan1)
        Me.tvTitulo.TileSpans.Add(TableSpan2)
        TileViewItemElement5.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement5.Appearance.Normal.Options.UseFont = True
        TileViewItemElement5.Column = Me.espera_identificacao
        TileViewItemElement5.ColumnIndex = 1
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement5.Text = "espera_identificacao"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement6.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement6.Appearance.Normal.Options.UseFont = True
        TileViewItemElement6.Column = Me.total_com_servico
        TileViewItemElement6.ColumnIndex = 2
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement6.Text = "total_com_servico"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement7.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement7.Appearance.Normal.Options.UseFont = True
        TileViewItemElement7.Column = Me.espera_datahora
        TileViewItemElement7.ColumnIndex = 1
        TileViewItemElement7.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement7.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement7.RowIndex = 1
        TileViewItemElement7.Text = "espera_datahora"
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement8.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement8.Appearance.Normal.Options.UseFont = True
        TileViewItemElement8.Column = Me.nome_operador
        TileViewItemElement8.ColumnIndex = 1
        TileViewItemElement8.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement8.RowIndex = 1
        TileViewItemElement8.Text = "nome_operador"
        TileViewItemElement8.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement9.Column = Me.numero_pedido
        TileViewItemElement9.ColumnIndex = 1
        TileViewItemElement9.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement9.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement9.Text = "numero_pedido"
        TileViewItemElement9.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement10.Column = Me.btnConfirmar
        TileViewItemElement10.ColumnIndex = 3
        TileViewItemElement10.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        TileViewItemElement10.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement10.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScale
        TileViewItemElement10.ImageVisible = False
        TileViewItemElement10.Text = "btnConfirmar"
        TileViewItemElement10.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement10.TextVisible = False
        TileViewItemElement11.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.BarraAzul
        TileViewItemElement11.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement11.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScale
        TileViewItemElement11.Text = "element1"
        TileViewItemElement11.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement11.TextVisible = False
        Me.tvTitulo.TileTemplate.Add(TileViewItemElement5)
        Me.tvTitulo.TileTemplate.Add(TileViewItemElement6)
        Me.tvTitulo.TileTemplate.Add(TileViewItemElement7)
        Me.tvTitulo.TileTemplate.Add(TileViewItemElement8)
        Me.tvTitulo.TileTemplate.Add(TileViewItemElement9)
        Me.tvTitulo.TileTemplate.Add(TileViewItemElement10)
        Me.tvTitulo.TileTemplate.Add(TileViewItemElement11)
        '
        'codigo_operador
        '
        Me.codigo_operador.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.codigo_operador.FieldName = "codigo_operador"
        Me.codigo_operador.Name = "codigo_operador"
        Me.codigo_operador.Visible = True
        Me.codigo_operador.VisibleIndex = 4
        '
        'pcTeclado
        '
        Me.pcTeclado.Location = New System.Drawing.Point(110, 84)
        Me.pcTeclado.Name = "pcTeclado"
        Me.pcTeclado.Size = New System.Drawing.Size(804, 222)
        Me.pcTeclado.TabIndex = 6
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciPainel, Me.lciGridTitulos, Me.lciGridProdutos, Me.lciTituloEspera})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(1024, 540)
        Me.lcgBase.TextVisible = False
        '
        'lciPainel
        '
        Me.lciPainel.Control = Me.pcTeclado
        Me.lciPainel.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciPainel.Location = New System.Drawing.Point(0, 72)
        Me.lciPainel.MaxSize = New System.Drawing.Size(808, 226)
        Me.lciPainel.MinSize = New System.Drawing.Size(808, 226)
        Me.lciPainel.Name = "lciPainel"
        Me.lciPainel.Size = New System.Drawing.Size(1004, 226)
        Me.lciPainel.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPainel.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPainel.TextVisible = False
        '
        'lciGridTitulos
        '
        Me.lciGridTitulos.Control = Me.grdControlTitulo
        Me.lciGridTitulos.Location = New System.Drawing.Point(0, 298)
        Me.lciGridTitulos.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGridTitulos.Name = "lciGridTitulos"
        Me.lciGridTitulos.Size = New System.Drawing.Size(353, 222)
        Me.lciGridTitulos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGridTitulos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGridTitulos.TextVisible = False
        '
        'lciGridProdutos
        '
        Me.lciGridProdutos.Control = Me.grdControlProdutos
        Me.lciGridProdutos.Location = New System.Drawing.Point(353, 298)
        Me.lciGridProdutos.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGridProdutos.Name = "lciGridProdutos"
        Me.lciGridProdutos.Size = New System.Drawing.Size(651, 222)
        Me.lciGridProdutos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGridProdutos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGridProdutos.TextVisible = False
        '
        'lciTituloEspera
        '
        Me.lciTituloEspera.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTituloEspera.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciTituloEspera.AppearanceItemCaption.Options.UseFont = True
        Me.lciTituloEspera.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTituloEspera.Control = Me.txtTituloNew
        Me.lciTituloEspera.Location = New System.Drawing.Point(0, 0)
        Me.lciTituloEspera.MaxSize = New System.Drawing.Size(0, 72)
        Me.lciTituloEspera.MinSize = New System.Drawing.Size(123, 72)
        Me.lciTituloEspera.Name = "lciTituloEspera"
        Me.lciTituloEspera.Size = New System.Drawing.Size(1004, 72)
        Me.lciTituloEspera.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTituloEspera.Text = "Título"
        Me.lciTituloEspera.TextLocation = DevExpress.Utils.Locations.Right
        Me.lciTituloEspera.TextSize = New System.Drawing.Size(32, 15)
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcBaseRodape.Controls.Add(Me.btnSelecionar)
        Me.lcBaseRodape.Controls.Add(Me.btnGravarNew)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 620)
        Me.lcBaseRodape.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1071, 421, 650, 400)
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcgRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(1024, 80)
        Me.lcBaseRodape.TabIndex = 5
        Me.lcBaseRodape.Text = "LayoutControl1"
        '
        'btnSelecionar
        '
        Me.btnSelecionar.AllowFocus = False
        Me.btnSelecionar.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnSelecionar.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnSelecionar.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnSelecionar.Appearance.Options.UseBackColor = True
        Me.btnSelecionar.Appearance.Options.UseFont = True
        Me.btnSelecionar.Appearance.Options.UseForeColor = True
        Me.btnSelecionar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnSelecionar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelecionar.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.finalizaPadrao32x32
        Me.btnSelecionar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnSelecionar.ImageOptions.ImageToTextIndent = 7
        Me.btnSelecionar.Location = New System.Drawing.Point(556, 0)
        Me.btnSelecionar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnSelecionar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnSelecionar.Name = "btnSelecionar"
        Me.btnSelecionar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnSelecionar.Size = New System.Drawing.Size(70, 80)
        Me.btnSelecionar.TabIndex = 5
        Me.btnSelecionar.Text = "Selecionar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        '
        'btnGravarNew
        '
        Me.btnGravarNew.AllowFocus = False
        Me.btnGravarNew.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnGravarNew.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnGravarNew.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnGravarNew.Appearance.Options.UseBackColor = True
        Me.btnGravarNew.Appearance.Options.UseFont = True
        Me.btnGravarNew.Appearance.Options.UseForeColor = True
        Me.btnGravarNew.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnGravarNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGravarNew.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.finalizaPadrao32x32
        Me.btnGravarNew.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnGravarNew.ImageOptions.ImageToTextIndent = 7
        Me.btnGravarNew.Location = New System.Drawing.Point(486, 0)
        Me.btnGravarNew.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnGravarNew.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnGravarNew.Name = "btnGravarNew"
        Me.btnGravarNew.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnGravarNew.Size = New System.Drawing.Size(70, 80)
        Me.btnGravarNew.TabIndex = 4
        Me.btnGravarNew.Text = "Gravar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        '
        'lcgRodape
        '
        Me.lcgRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgRodape.GroupBordersVisible = False
        Me.lcgRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.espacoEsquerdoRodape, Me.EmptySpaceItem1, Me.lciBtnGravar, Me.lciBtnSelecionar})
        Me.lcgRodape.Name = "Root"
        Me.lcgRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgRodape.Size = New System.Drawing.Size(1024, 80)
        Me.lcgRodape.TextVisible = False
        '
        'espacoEsquerdoRodape
        '
        Me.espacoEsquerdoRodape.AllowHotTrack = False
        Me.espacoEsquerdoRodape.Location = New System.Drawing.Point(0, 0)
        Me.espacoEsquerdoRodape.MinSize = New System.Drawing.Size(104, 24)
        Me.espacoEsquerdoRodape.Name = "espacoEsquerdoRodape"
        Me.espacoEsquerdoRodape.Size = New System.Drawing.Size(486, 80)
        Me.espacoEsquerdoRodape.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.espacoEsquerdoRodape.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(626, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(398, 80)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnGravar
        '
        Me.lciBtnGravar.Control = Me.btnGravarNew
        Me.lciBtnGravar.Location = New System.Drawing.Point(486, 0)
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
        'lciBtnSelecionar
        '
        Me.lciBtnSelecionar.Control = Me.btnSelecionar
        Me.lciBtnSelecionar.Location = New System.Drawing.Point(556, 0)
        Me.lciBtnSelecionar.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnSelecionar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnSelecionar.Name = "lciBtnSelecionar"
        Me.lciBtnSelecionar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnSelecionar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnSelecionar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnSelecionar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnSelecionar.TextVisible = False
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
        'frm_controle_espera
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.ControlBox = False
        Me.Controls.Add(Me.lciBase)
        Me.Controls.Add(Me.lcBaseTitulo)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_controle_espera"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Controle de Espera"
        CType(Me.lciBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lciBase.ResumeLayout(False)
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPainel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGridTitulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGridProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTituloEspera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEsquerdoRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnGravar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnSelecionar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseTitulo.ResumeLayout(False)
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lciBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtTitulo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciDescricao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcTeclado As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lciPainel As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlProdutos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdControlTitulo As DevExpress.XtraGrid.GridControl
    Friend WithEvents lciGridTitulos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGridProdutos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tvTitulo As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents tvProdutos As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents espera_identificacao As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents espera_datahora As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents total_com_servico As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents numero_pedido As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents codigo_operador As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents nome_operador As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents descricao_produto As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents observacao_pedido As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents unidade_venda As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents valor_unitario As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents quantidade As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents total_com_servico_produto As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents btnConfirmar As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents espacoEsquerdoRodape As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnGravarNew As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnGravar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnSelecionar As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnSelecionar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseTitulo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgTitulo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnFechar As GwBotaoMenuFechar
    Friend WithEvents tituloForm As GwTituloSuperiorBranco
    Friend WithEvents lciTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtTituloNew As GwTextComLinha
    Friend WithEvents lciTituloEspera As DevExpress.XtraLayout.LayoutControlItem
End Class
