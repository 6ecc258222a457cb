<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_controle_pendura
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TableColumnDefinition31 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition32 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition33 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition34 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition35 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition7 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TableColumnDefinition24 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition25 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition26 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition4 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition5 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan1 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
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
        Dim TileViewItemElement16 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.descricao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.qtd = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.und_venda = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.total_produto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.nome_cliente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.valor_pendura = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.datahora = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.nome_operador = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.numero_pedido = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tipo_operacao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.saldo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.motivo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.excluido_datahora = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.excluido_nome_operador = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.tvProdutos = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.codigo_produto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.datahora_pedido = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlPendura = New DevExpress.XtraGrid.GridControl()
        Me.tvPendura = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.cod_cliente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.liquido = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.lblSaldo = New DevExpress.XtraEditors.LabelControl()
        Me.lblLimite = New DevExpress.XtraEditors.LabelControl()
        Me.lblNome = New DevExpress.XtraEditors.LabelControl()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciNome = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLimite = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSaldo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnPrePago = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExtrato = New GwContoles.GwBotoesRodape()
        Me.btnNovoCliente = New GwContoles.GwBotoesRodape()
        Me.btnImprimirNew = New GwContoles.GwBotoesRodape()
        Me.btnAcertoSaldoNew = New GwContoles.GwBotoesRodape()
        Me.btnDebitoNew = New GwContoles.GwBotoesRodape()
        Me.btnCreditoNew = New GwContoles.GwBotoesRodape()
        Me.btnProcura = New GwContoles.GwBotoesRodape()
        Me.btnNovo = New GwContoles.GwBotoesRodape()
        Me.lcgRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnNovo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.espacoEsquerdoRodape = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnProcura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnCredito = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnDebito = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnAcertoSaldo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnImprimirNew = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnNovoCliente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnExtrato = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New GwBotaoMenuFechar()
        Me.tituloForm = New GwTituloSuperiorBranco()
        Me.lcgTitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPendura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvPendura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLimite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSaldo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEsquerdoRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnProcura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnCredito, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnDebito, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnAcertoSaldo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnImprimirNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnNovoCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnExtrato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseTitulo.SuspendLayout()
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'descricao
        '
        Me.descricao.FieldName = "descricao_produto"
        Me.descricao.Name = "descricao"
        Me.descricao.Visible = True
        Me.descricao.VisibleIndex = 1
        '
        'qtd
        '
        Me.qtd.FieldName = "quantidade"
        Me.qtd.Name = "qtd"
        Me.qtd.Visible = True
        Me.qtd.VisibleIndex = 2
        '
        'und_venda
        '
        Me.und_venda.FieldName = "unidade_venda"
        Me.und_venda.Name = "und_venda"
        Me.und_venda.Visible = True
        Me.und_venda.VisibleIndex = 5
        '
        'total_produto
        '
        Me.total_produto.DisplayFormat.FormatString = "{0:c2}"
        Me.total_produto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.total_produto.FieldName = "total_com_servico"
        Me.total_produto.Name = "total_produto"
        Me.total_produto.Visible = True
        Me.total_produto.VisibleIndex = 3
        '
        'nome_cliente
        '
        Me.nome_cliente.FieldName = "nome_cliente"
        Me.nome_cliente.Name = "nome_cliente"
        Me.nome_cliente.Visible = True
        Me.nome_cliente.VisibleIndex = 1
        '
        'valor_pendura
        '
        Me.valor_pendura.DisplayFormat.FormatString = "{0:c2}"
        Me.valor_pendura.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valor_pendura.FieldName = "valor_pendura"
        Me.valor_pendura.Name = "valor_pendura"
        Me.valor_pendura.Visible = True
        Me.valor_pendura.VisibleIndex = 6
        '
        'datahora
        '
        Me.datahora.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.datahora.FieldName = "datahora"
        Me.datahora.Name = "datahora"
        Me.datahora.Visible = True
        Me.datahora.VisibleIndex = 2
        '
        'nome_operador
        '
        Me.nome_operador.FieldName = "nome_operador"
        Me.nome_operador.Name = "nome_operador"
        Me.nome_operador.Visible = True
        Me.nome_operador.VisibleIndex = 3
        '
        'numero_pedido
        '
        Me.numero_pedido.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.numero_pedido.FieldName = "numero_pedido"
        Me.numero_pedido.Name = "numero_pedido"
        Me.numero_pedido.Visible = True
        Me.numero_pedido.VisibleIndex = 5
        '
        'tipo_operacao
        '
        Me.tipo_operacao.FieldName = "tipo_operacao"
        Me.tipo_operacao.Name = "tipo_operacao"
        Me.tipo_operacao.Visible = True
        Me.tipo_operacao.VisibleIndex = 7
        '
        'saldo
        '
        Me.saldo.DisplayFormat.FormatString = "{0:c2}"
        Me.saldo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.saldo.FieldName = "saldo"
        Me.saldo.Name = "saldo"
        Me.saldo.Visible = True
        Me.saldo.VisibleIndex = 8
        '
        'motivo
        '
        Me.motivo.FieldName = "motivo"
        Me.motivo.Name = "motivo"
        Me.motivo.Visible = True
        Me.motivo.VisibleIndex = 11
        '
        'excluido_datahora
        '
        Me.excluido_datahora.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.excluido_datahora.FieldName = "excluido_datahora"
        Me.excluido_datahora.Name = "excluido_datahora"
        Me.excluido_datahora.Visible = True
        Me.excluido_datahora.VisibleIndex = 10
        '
        'excluido_nome_operador
        '
        Me.excluido_nome_operador.FieldName = "excluido_nome_operador"
        Me.excluido_nome_operador.Name = "excluido_nome_operador"
        Me.excluido_nome_operador.Visible = True
        Me.excluido_nome_operador.VisibleIndex = 9
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.grdControlProdutos)
        Me.lcBase.Controls.Add(Me.grdControlPendura)
        Me.lcBase.Controls.Add(Me.lblSaldo)
        Me.lcBase.Controls.Add(Me.lblLimite)
        Me.lcBase.Controls.Add(Me.lblNome)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(912, 386, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1008, 524)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(463, 67)
        Me.grdControlProdutos.MainView = Me.tvProdutos
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(533, 445)
        Me.grdControlProdutos.TabIndex = 11
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvProdutos, Me.GridView2})
        '
        'tvProdutos
        '
        Me.tvProdutos.Appearance.EmptySpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tvProdutos.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tvProdutos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.codigo_produto, Me.descricao, Me.qtd, Me.total_produto, Me.datahora_pedido, Me.und_venda})
        Me.tvProdutos.GridControl = Me.grdControlProdutos
        Me.tvProdutos.Name = "tvProdutos"
        Me.tvProdutos.OptionsTiles.IndentBetweenGroups = 3
        Me.tvProdutos.OptionsTiles.IndentBetweenItems = 0
        Me.tvProdutos.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(1)
        Me.tvProdutos.OptionsTiles.ItemSize = New System.Drawing.Size(544, 62)
        Me.tvProdutos.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.tvProdutos.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvProdutos.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.tvProdutos.OptionsTiles.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollBar
        TableColumnDefinition31.Length.Value = 11.0R
        TableColumnDefinition32.Length.Value = 304.0R
        TableColumnDefinition33.Length.Value = 40.0R
        TableColumnDefinition34.Length.Value = 44.0R
        TableColumnDefinition35.Length.Value = 121.0R
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition31)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition32)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition33)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition34)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition35)
        Me.tvProdutos.TileRows.Add(TableRowDefinition7)
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.descricao
        TileViewItemElement1.ColumnIndex = 1
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.Text = "descricao"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Column = Me.qtd
        TileViewItemElement2.ColumnIndex = 2
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement2.Text = "qtd"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement3.Appearance.Normal.Options.UseFont = True
        TileViewItemElement3.Column = Me.und_venda
        TileViewItemElement3.ColumnIndex = 3
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement3.Text = "und_venda"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement4.Appearance.Normal.Options.UseFont = True
        TileViewItemElement4.Column = Me.total_produto
        TileViewItemElement4.ColumnIndex = 4
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement4.Text = "total_produto"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement5.ImageOptions.Image = My.Resources.Resources.BarraAzul
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScale
        TileViewItemElement5.Text = "element1"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.TextVisible = False
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement1)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement2)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement3)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement4)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement5)
        '
        'codigo_produto
        '
        Me.codigo_produto.FieldName = "codigo_produto"
        Me.codigo_produto.Name = "codigo_produto"
        Me.codigo_produto.Visible = True
        Me.codigo_produto.VisibleIndex = 0
        '
        'datahora_pedido
        '
        Me.datahora_pedido.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.datahora_pedido.FieldName = "datahora_pedido"
        Me.datahora_pedido.Name = "datahora_pedido"
        Me.datahora_pedido.Visible = True
        Me.datahora_pedido.VisibleIndex = 4
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.grdControlProdutos
        Me.GridView2.Name = "GridView2"
        '
        'grdControlPendura
        '
        Me.grdControlPendura.Location = New System.Drawing.Point(12, 67)
        Me.grdControlPendura.MainView = Me.tvPendura
        Me.grdControlPendura.Name = "grdControlPendura"
        Me.grdControlPendura.Size = New System.Drawing.Size(447, 445)
        Me.grdControlPendura.TabIndex = 10
        Me.grdControlPendura.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvPendura})
        '
        'tvPendura
        '
        Me.tvPendura.Appearance.EmptySpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tvPendura.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tvPendura.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.cod_cliente, Me.nome_cliente, Me.datahora, Me.nome_operador, Me.liquido, Me.numero_pedido, Me.valor_pendura, Me.tipo_operacao, Me.saldo, Me.excluido_nome_operador, Me.excluido_datahora, Me.motivo})
        Me.tvPendura.GridControl = Me.grdControlPendura
        Me.tvPendura.Name = "tvPendura"
        Me.tvPendura.OptionsTiles.ItemSize = New System.Drawing.Size(540, 93)
        Me.tvPendura.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.tvPendura.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvPendura.TileColumns.Add(TableColumnDefinition24)
        Me.tvPendura.TileColumns.Add(TableColumnDefinition25)
        Me.tvPendura.TileColumns.Add(TableColumnDefinition26)
        TableRowDefinition4.Length.Value = 37.0R
        TableRowDefinition5.Length.Value = 40.0R
        Me.tvPendura.TileRows.Add(TableRowDefinition4)
        Me.tvPendura.TileRows.Add(TableRowDefinition5)
        TableSpan1.ColumnIndex = 1
        TableSpan1.ColumnSpan = 2
        TableSpan1.RowIndex = 1
        Me.tvPendura.TileSpans.Add(TableSpan1)
        TileViewItemElement6.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement6.Appearance.Normal.Options.UseFont = True
        TileViewItemElement6.Column = Me.nome_cliente
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement6.Text = "nome_cliente"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement7.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement7.Appearance.Normal.Options.UseFont = True
        TileViewItemElement7.Column = Me.valor_pendura
        TileViewItemElement7.ColumnIndex = 1
        TileViewItemElement7.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement7.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement7.Text = "valor_pendura"
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement8.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement8.Appearance.Normal.Options.UseFont = True
        TileViewItemElement8.Column = Me.datahora
        TileViewItemElement8.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement8.Text = "datahora"
        TileViewItemElement8.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement9.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement9.Appearance.Normal.Options.UseFont = True
        TileViewItemElement9.Column = Me.nome_operador
        TileViewItemElement9.ColumnIndex = 1
        TileViewItemElement9.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement9.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement9.Text = "nome_operador"
        TileViewItemElement9.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement10.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement10.Appearance.Normal.Options.UseFont = True
        TileViewItemElement10.Column = Me.numero_pedido
        TileViewItemElement10.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement10.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement10.RowIndex = 1
        TileViewItemElement10.Text = "numero_pedido"
        TileViewItemElement10.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement11.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement11.Appearance.Normal.Options.UseFont = True
        TileViewItemElement11.Column = Me.tipo_operacao
        TileViewItemElement11.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement11.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement11.RowIndex = 1
        TileViewItemElement11.Text = "tipo_operacao"
        TileViewItemElement11.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement12.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement12.Appearance.Normal.Options.UseFont = True
        TileViewItemElement12.Column = Me.saldo
        TileViewItemElement12.ColumnIndex = 2
        TileViewItemElement12.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement12.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement12.Text = "saldo"
        TileViewItemElement12.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement13.Column = Me.motivo
        TileViewItemElement13.ColumnIndex = 2
        TileViewItemElement13.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement13.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement13.RowIndex = 1
        TileViewItemElement13.Text = "motivo"
        TileViewItemElement13.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileViewItemElement14.Column = Me.excluido_datahora
        TileViewItemElement14.ColumnIndex = 1
        TileViewItemElement14.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement14.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement14.RowIndex = 1
        TileViewItemElement14.Text = "excluido_datahora"
        TileViewItemElement14.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement15.Column = Me.excluido_nome_operador
        TileViewItemElement15.ColumnIndex = 1
        TileViewItemElement15.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement15.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement15.RowIndex = 1
        TileViewItemElement15.Text = "excluido_nome_operador"
        TileViewItemElement15.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileViewItemElement16.ColumnIndex = 1
        TileViewItemElement16.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement16.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement16.RowIndex = 1
        TileViewItemElement16.Text = "ColumnMesa"
        TileViewItemElement16.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement16.TextVisible = False
        Me.tvPendura.TileTemplate.Add(TileViewItemElement6)
        Me.tvPendura.TileTemplate.Add(TileViewItemElement7)
        Me.tvPendura.TileTemplate.Add(TileViewItemElement8)
        Me.tvPendura.TileTemplate.Add(TileViewItemElement9)
        Me.tvPendura.TileTemplate.Add(TileViewItemElement10)
        Me.tvPendura.TileTemplate.Add(TileViewItemElement11)
        Me.tvPendura.TileTemplate.Add(TileViewItemElement12)
        Me.tvPendura.TileTemplate.Add(TileViewItemElement13)
        Me.tvPendura.TileTemplate.Add(TileViewItemElement14)
        Me.tvPendura.TileTemplate.Add(TileViewItemElement15)
        Me.tvPendura.TileTemplate.Add(TileViewItemElement16)
        '
        'cod_cliente
        '
        Me.cod_cliente.FieldName = "cod_cliente"
        Me.cod_cliente.Name = "cod_cliente"
        Me.cod_cliente.Visible = True
        Me.cod_cliente.VisibleIndex = 0
        '
        'liquido
        '
        Me.liquido.DisplayFormat.FormatString = "{0:c2}"
        Me.liquido.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.liquido.FieldName = "liquido"
        Me.liquido.Name = "liquido"
        Me.liquido.Visible = True
        Me.liquido.VisibleIndex = 4
        '
        'lblSaldo
        '
        Me.lblSaldo.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaldo.Appearance.Options.UseFont = True
        Me.lblSaldo.Appearance.Options.UseTextOptions = True
        Me.lblSaldo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblSaldo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblSaldo.Location = New System.Drawing.Point(851, 34)
        Me.lblSaldo.Name = "lblSaldo"
        Me.lblSaldo.Size = New System.Drawing.Size(145, 29)
        Me.lblSaldo.TabIndex = 7
        Me.lblSaldo.Text = "0,00"
        '
        'lblLimite
        '
        Me.lblLimite.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimite.Appearance.Options.UseFont = True
        Me.lblLimite.Appearance.Options.UseTextOptions = True
        Me.lblLimite.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblLimite.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblLimite.Location = New System.Drawing.Point(717, 34)
        Me.lblLimite.Name = "lblLimite"
        Me.lblLimite.Size = New System.Drawing.Size(130, 29)
        Me.lblLimite.TabIndex = 6
        Me.lblLimite.Text = "0,00"
        '
        'lblNome
        '
        Me.lblNome.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNome.Appearance.Options.UseFont = True
        Me.lblNome.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblNome.Location = New System.Drawing.Point(12, 34)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(701, 29)
        Me.lblNome.TabIndex = 5
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciNome, Me.lciLimite, Me.lciSaldo, Me.LayoutControlItem7, Me.LayoutControlItem8})
        Me.lcgBase.Name = "lcgBase"
        Me.lcgBase.Size = New System.Drawing.Size(1008, 524)
        Me.lcgBase.TextVisible = False
        '
        'lciNome
        '
        Me.lciNome.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciNome.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciNome.AppearanceItemCaption.Options.UseFont = True
        Me.lciNome.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciNome.Control = Me.lblNome
        Me.lciNome.Location = New System.Drawing.Point(0, 0)
        Me.lciNome.MinSize = New System.Drawing.Size(70, 17)
        Me.lciNome.Name = "lciNome"
        Me.lciNome.Size = New System.Drawing.Size(705, 55)
        Me.lciNome.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNome.Text = "Nome"
        Me.lciNome.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNome.TextSize = New System.Drawing.Size(44, 19)
        '
        'lciLimite
        '
        Me.lciLimite.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciLimite.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciLimite.AppearanceItemCaption.Options.UseFont = True
        Me.lciLimite.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciLimite.Control = Me.lblLimite
        Me.lciLimite.Location = New System.Drawing.Point(705, 0)
        Me.lciLimite.MaxSize = New System.Drawing.Size(134, 55)
        Me.lciLimite.MinSize = New System.Drawing.Size(134, 55)
        Me.lciLimite.Name = "lciLimite"
        Me.lciLimite.Size = New System.Drawing.Size(134, 55)
        Me.lciLimite.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLimite.Text = "Limite"
        Me.lciLimite.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciLimite.TextSize = New System.Drawing.Size(44, 19)
        '
        'lciSaldo
        '
        Me.lciSaldo.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciSaldo.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciSaldo.AppearanceItemCaption.Options.UseFont = True
        Me.lciSaldo.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciSaldo.Control = Me.lblSaldo
        Me.lciSaldo.Location = New System.Drawing.Point(839, 0)
        Me.lciSaldo.MaxSize = New System.Drawing.Size(149, 55)
        Me.lciSaldo.MinSize = New System.Drawing.Size(149, 55)
        Me.lciSaldo.Name = "lciSaldo"
        Me.lciSaldo.Size = New System.Drawing.Size(149, 55)
        Me.lciSaldo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSaldo.Text = "Saldo"
        Me.lciSaldo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSaldo.TextSize = New System.Drawing.Size(44, 19)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.grdControlPendura
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 55)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(451, 449)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.grdControlProdutos
        Me.LayoutControlItem8.Location = New System.Drawing.Point(451, 55)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(537, 449)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcBaseRodape.Controls.Add(Me.btnPrePago)
        Me.lcBaseRodape.Controls.Add(Me.btnExtrato)
        Me.lcBaseRodape.Controls.Add(Me.btnNovoCliente)
        Me.lcBaseRodape.Controls.Add(Me.btnImprimirNew)
        Me.lcBaseRodape.Controls.Add(Me.btnAcertoSaldoNew)
        Me.lcBaseRodape.Controls.Add(Me.btnDebitoNew)
        Me.lcBaseRodape.Controls.Add(Me.btnCreditoNew)
        Me.lcBaseRodape.Controls.Add(Me.btnProcura)
        Me.lcBaseRodape.Controls.Add(Me.btnNovo)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 604)
        Me.lcBaseRodape.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1055, 405, 650, 400)
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcgRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(1008, 80)
        Me.lcBaseRodape.TabIndex = 5
        Me.lcBaseRodape.Text = "LayoutControl1"
        '
        'btnPrePago
        '
        Me.btnPrePago.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnPrePago.Appearance.Options.UseForeColor = True
        Me.btnPrePago.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnPrePago.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrePago.ImageOptions.Image = My.Resources.Resources.ValidarCartaoPadrao32x32
        Me.btnPrePago.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnPrePago.Location = New System.Drawing.Point(755, 2)
        Me.btnPrePago.Name = "btnPrePago"
        Me.btnPrePago.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnPrePago.Size = New System.Drawing.Size(76, 76)
        Me.btnPrePago.TabIndex = 12
        Me.btnPrePago.Text = "Cartões" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F10)"
        '
        'btnExtrato
        '
        Me.btnExtrato.AllowFocus = False
        Me.btnExtrato.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnExtrato.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnExtrato.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnExtrato.Appearance.Options.UseBackColor = True
        Me.btnExtrato.Appearance.Options.UseFont = True
        Me.btnExtrato.Appearance.Options.UseForeColor = True
        Me.btnExtrato.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnExtrato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExtrato.ImageOptions.Image = My.Resources.Resources.ImprimirPadrao32x32
        Me.btnExtrato.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnExtrato.ImageOptions.ImageToTextIndent = 7
        Me.btnExtrato.Location = New System.Drawing.Point(683, 0)
        Me.btnExtrato.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnExtrato.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnExtrato.Name = "btnExtrato"
        Me.btnExtrato.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnExtrato.Size = New System.Drawing.Size(70, 80)
        Me.btnExtrato.TabIndex = 11
        Me.btnExtrato.Text = "Extrato" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        '
        'btnNovoCliente
        '
        Me.btnNovoCliente.AllowFocus = False
        Me.btnNovoCliente.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnNovoCliente.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnNovoCliente.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnNovoCliente.Appearance.Options.UseBackColor = True
        Me.btnNovoCliente.Appearance.Options.UseFont = True
        Me.btnNovoCliente.Appearance.Options.UseForeColor = True
        Me.btnNovoCliente.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnNovoCliente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNovoCliente.ImageOptions.Image = My.Resources.Resources.CadastroClientePadrao32x32
        Me.btnNovoCliente.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnNovoCliente.ImageOptions.ImageToTextIndent = 7
        Me.btnNovoCliente.Location = New System.Drawing.Point(613, 0)
        Me.btnNovoCliente.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnNovoCliente.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnNovoCliente.Name = "btnNovoCliente"
        Me.btnNovoCliente.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnNovoCliente.Size = New System.Drawing.Size(70, 80)
        Me.btnNovoCliente.TabIndex = 10
        Me.btnNovoCliente.Text = "Novo Cliente" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl + N)"
        '
        'btnImprimirNew
        '
        Me.btnImprimirNew.AllowFocus = False
        Me.btnImprimirNew.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnImprimirNew.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnImprimirNew.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnImprimirNew.Appearance.Options.UseBackColor = True
        Me.btnImprimirNew.Appearance.Options.UseFont = True
        Me.btnImprimirNew.Appearance.Options.UseForeColor = True
        Me.btnImprimirNew.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnImprimirNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImprimirNew.ImageOptions.Image = My.Resources.Resources.ReimprimirFechamentoPadrao32x32
        Me.btnImprimirNew.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnImprimirNew.ImageOptions.ImageToTextIndent = 7
        Me.btnImprimirNew.Location = New System.Drawing.Point(543, 0)
        Me.btnImprimirNew.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnImprimirNew.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnImprimirNew.Name = "btnImprimirNew"
        Me.btnImprimirNew.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnImprimirNew.Size = New System.Drawing.Size(70, 80)
        Me.btnImprimirNew.TabIndex = 9
        Me.btnImprimirNew.Text = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+I)"
        '
        'btnAcertoSaldoNew
        '
        Me.btnAcertoSaldoNew.AllowFocus = False
        Me.btnAcertoSaldoNew.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnAcertoSaldoNew.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnAcertoSaldoNew.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnAcertoSaldoNew.Appearance.Options.UseBackColor = True
        Me.btnAcertoSaldoNew.Appearance.Options.UseFont = True
        Me.btnAcertoSaldoNew.Appearance.Options.UseForeColor = True
        Me.btnAcertoSaldoNew.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnAcertoSaldoNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAcertoSaldoNew.ImageOptions.Image = My.Resources.Resources.PedidoPadrao32x32
        Me.btnAcertoSaldoNew.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnAcertoSaldoNew.ImageOptions.ImageToTextIndent = 7
        Me.btnAcertoSaldoNew.Location = New System.Drawing.Point(473, 0)
        Me.btnAcertoSaldoNew.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnAcertoSaldoNew.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnAcertoSaldoNew.Name = "btnAcertoSaldoNew"
        Me.btnAcertoSaldoNew.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnAcertoSaldoNew.Size = New System.Drawing.Size(70, 80)
        Me.btnAcertoSaldoNew.TabIndex = 8
        Me.btnAcertoSaldoNew.Text = "Acerto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de Saldo(F8)"
        '
        'btnDebitoNew
        '
        Me.btnDebitoNew.AllowFocus = False
        Me.btnDebitoNew.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnDebitoNew.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnDebitoNew.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnDebitoNew.Appearance.Options.UseBackColor = True
        Me.btnDebitoNew.Appearance.Options.UseFont = True
        Me.btnDebitoNew.Appearance.Options.UseForeColor = True
        Me.btnDebitoNew.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnDebitoNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDebitoNew.ImageOptions.Image = My.Resources.Resources.descontoPadrao32x32
        Me.btnDebitoNew.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnDebitoNew.ImageOptions.ImageToTextIndent = 7
        Me.btnDebitoNew.Location = New System.Drawing.Point(403, 0)
        Me.btnDebitoNew.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnDebitoNew.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnDebitoNew.Name = "btnDebitoNew"
        Me.btnDebitoNew.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnDebitoNew.Size = New System.Drawing.Size(70, 80)
        Me.btnDebitoNew.TabIndex = 7
        Me.btnDebitoNew.Text = "Débito" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        '
        'btnCreditoNew
        '
        Me.btnCreditoNew.AllowFocus = False
        Me.btnCreditoNew.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnCreditoNew.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnCreditoNew.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnCreditoNew.Appearance.Options.UseBackColor = True
        Me.btnCreditoNew.Appearance.Options.UseFont = True
        Me.btnCreditoNew.Appearance.Options.UseForeColor = True
        Me.btnCreditoNew.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnCreditoNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCreditoNew.ImageOptions.Image = My.Resources.Resources.RecebimentoPadrao
        Me.btnCreditoNew.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnCreditoNew.ImageOptions.ImageToTextIndent = 7
        Me.btnCreditoNew.Location = New System.Drawing.Point(333, 0)
        Me.btnCreditoNew.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnCreditoNew.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnCreditoNew.Name = "btnCreditoNew"
        Me.btnCreditoNew.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnCreditoNew.Size = New System.Drawing.Size(70, 80)
        Me.btnCreditoNew.TabIndex = 6
        Me.btnCreditoNew.Text = "Crédito" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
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
        Me.btnProcura.ImageOptions.Image = My.Resources.Resources.procuraPadrao32x32
        Me.btnProcura.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnProcura.ImageOptions.ImageToTextIndent = 7
        Me.btnProcura.Location = New System.Drawing.Point(263, 0)
        Me.btnProcura.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnProcura.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnProcura.Name = "btnProcura"
        Me.btnProcura.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnProcura.Size = New System.Drawing.Size(70, 80)
        Me.btnProcura.TabIndex = 5
        Me.btnProcura.Text = "Procura" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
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
        Me.btnNovo.Location = New System.Drawing.Point(193, 0)
        Me.btnNovo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNovo.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnNovo.Size = New System.Drawing.Size(70, 80)
        Me.btnNovo.TabIndex = 4
        Me.btnNovo.Text = "Nova" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        '
        'lcgRodape
        '
        Me.lcgRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgRodape.GroupBordersVisible = False
        Me.lcgRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnNovo, Me.espacoEsquerdoRodape, Me.EmptySpaceItem2, Me.lciBtnProcura, Me.lciBtnCredito, Me.lciBtnDebito, Me.lciBtnAcertoSaldo, Me.lciBtnImprimirNew, Me.lciBtnNovoCliente, Me.lciBtnExtrato, Me.LayoutControlItem1})
        Me.lcgRodape.Name = "Root"
        Me.lcgRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgRodape.Size = New System.Drawing.Size(1008, 80)
        Me.lcgRodape.TextVisible = False
        '
        'lciBtnNovo
        '
        Me.lciBtnNovo.Control = Me.btnNovo
        Me.lciBtnNovo.Location = New System.Drawing.Point(193, 0)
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
        'espacoEsquerdoRodape
        '
        Me.espacoEsquerdoRodape.AllowHotTrack = False
        Me.espacoEsquerdoRodape.Location = New System.Drawing.Point(0, 0)
        Me.espacoEsquerdoRodape.MinSize = New System.Drawing.Size(1, 24)
        Me.espacoEsquerdoRodape.Name = "espacoEsquerdoRodape"
        Me.espacoEsquerdoRodape.Size = New System.Drawing.Size(193, 80)
        Me.espacoEsquerdoRodape.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.espacoEsquerdoRodape.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(833, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(175, 80)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnProcura
        '
        Me.lciBtnProcura.Control = Me.btnProcura
        Me.lciBtnProcura.Location = New System.Drawing.Point(263, 0)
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
        'lciBtnCredito
        '
        Me.lciBtnCredito.Control = Me.btnCreditoNew
        Me.lciBtnCredito.Location = New System.Drawing.Point(333, 0)
        Me.lciBtnCredito.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnCredito.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnCredito.Name = "lciBtnCredito"
        Me.lciBtnCredito.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnCredito.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnCredito.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnCredito.Tag = "btn"
        Me.lciBtnCredito.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnCredito.TextVisible = False
        '
        'lciBtnDebito
        '
        Me.lciBtnDebito.Control = Me.btnDebitoNew
        Me.lciBtnDebito.Location = New System.Drawing.Point(403, 0)
        Me.lciBtnDebito.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnDebito.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnDebito.Name = "lciBtnDebito"
        Me.lciBtnDebito.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnDebito.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnDebito.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnDebito.Tag = "btn"
        Me.lciBtnDebito.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnDebito.TextVisible = False
        '
        'lciBtnAcertoSaldo
        '
        Me.lciBtnAcertoSaldo.Control = Me.btnAcertoSaldoNew
        Me.lciBtnAcertoSaldo.Location = New System.Drawing.Point(473, 0)
        Me.lciBtnAcertoSaldo.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnAcertoSaldo.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnAcertoSaldo.Name = "lciBtnAcertoSaldo"
        Me.lciBtnAcertoSaldo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnAcertoSaldo.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnAcertoSaldo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnAcertoSaldo.Tag = "btn"
        Me.lciBtnAcertoSaldo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnAcertoSaldo.TextVisible = False
        '
        'lciBtnImprimirNew
        '
        Me.lciBtnImprimirNew.Control = Me.btnImprimirNew
        Me.lciBtnImprimirNew.Location = New System.Drawing.Point(543, 0)
        Me.lciBtnImprimirNew.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnImprimirNew.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnImprimirNew.Name = "lciBtnImprimirNew"
        Me.lciBtnImprimirNew.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnImprimirNew.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnImprimirNew.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnImprimirNew.Tag = "btn"
        Me.lciBtnImprimirNew.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnImprimirNew.TextVisible = False
        '
        'lciBtnNovoCliente
        '
        Me.lciBtnNovoCliente.Control = Me.btnNovoCliente
        Me.lciBtnNovoCliente.Location = New System.Drawing.Point(613, 0)
        Me.lciBtnNovoCliente.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnNovoCliente.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnNovoCliente.Name = "lciBtnNovoCliente"
        Me.lciBtnNovoCliente.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnNovoCliente.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnNovoCliente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnNovoCliente.Tag = "btn"
        Me.lciBtnNovoCliente.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnNovoCliente.TextVisible = False
        '
        'lciBtnExtrato
        '
        Me.lciBtnExtrato.Control = Me.btnExtrato
        Me.lciBtnExtrato.Location = New System.Drawing.Point(683, 0)
        Me.lciBtnExtrato.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnExtrato.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnExtrato.Name = "lciBtnExtrato"
        Me.lciBtnExtrato.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnExtrato.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnExtrato.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnExtrato.Tag = "btn"
        Me.lciBtnExtrato.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnExtrato.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnPrePago
        Me.LayoutControlItem1.Location = New System.Drawing.Point(753, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(81, 80)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(80, 80)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(80, 80)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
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
        Me.lcBaseTitulo.Size = New System.Drawing.Size(1008, 80)
        Me.lcBaseTitulo.TabIndex = 6
        Me.lcBaseTitulo.Text = "LayoutControl1"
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
        'tituloForm
        '
        Me.tituloForm.BackColor = System.Drawing.Color.White
        Me.tituloForm.Location = New System.Drawing.Point(0, 0)
        Me.tituloForm.Name = "tituloForm"
        Me.tituloForm.Size = New System.Drawing.Size(938, 80)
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
        Me.lcgTitulo.Size = New System.Drawing.Size(1008, 80)
        Me.lcgTitulo.TextVisible = False
        '
        'lciTitulo
        '
        Me.lciTitulo.Control = Me.tituloForm
        Me.lciTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciTitulo.MinSize = New System.Drawing.Size(204, 24)
        Me.lciTitulo.Name = "lciTitulo"
        Me.lciTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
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
        'frm_controle_pendura
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 684)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseTitulo)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_controle_pendura"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Controle de Pendura"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPendura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvPendura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLimite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSaldo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEsquerdoRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnProcura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnCredito, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnDebito, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnAcertoSaldo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnImprimirNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnNovoCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnExtrato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents lblNome As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciNome As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblSaldo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLimite As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciLimite As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSaldo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlProdutos As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlPendura As DevExpress.XtraGrid.GridControl
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tvProdutos As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents tvPendura As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents cod_cliente As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents nome_cliente As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents datahora As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents nome_operador As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents liquido As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents numero_pedido As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents valor_pendura As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tipo_operacao As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents saldo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents codigo_produto As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents descricao As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents qtd As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents total_produto As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents datahora_pedido As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents und_venda As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents excluido_nome_operador As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents excluido_datahora As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents motivo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnNovo As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnNovo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents espacoEsquerdoRodape As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnProcura As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnProcura As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnCreditoNew As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnCredito As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnDebitoNew As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnDebito As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnAcertoSaldoNew As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnAcertoSaldo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnImprimirNew As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnImprimirNew As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseTitulo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgTitulo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tituloForm As GwTituloSuperiorBranco
    Friend WithEvents lciTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFechar As GwBotaoMenuFechar
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnNovoCliente As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnNovoCliente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnExtrato As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnExtrato As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnPrePago As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
End Class
