Partial Class frm_monitor_pedidos
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_monitor_pedidos))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition3 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition4 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition5 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan1 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan2 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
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
        Dim TableColumnDefinition4 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition5 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition6 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition6 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition7 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition8 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan3 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan4 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan5 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TileViewItemElement14 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement15 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement16 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement17 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement18 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement19 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement20 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TableColumnDefinition7 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition8 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition9 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition9 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition10 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan6 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan7 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TileViewItemElement21 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement22 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement23 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement24 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement25 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement26 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement27 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement28 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement29 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement30 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement31 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement32 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement33 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement34 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement35 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.subtotal = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.taxa = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.total = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.pagamento = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.cpf = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.troco_para = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.pagamento_online_texto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.desconto_empresa = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.desconto_ifood = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.nome_cliente_ifood = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.telefone = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.cep = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.endereco = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.bairro = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.cidade = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.complemento = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.code = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.status = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.numero_pedido_ifood = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.nome_cliente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.createdAt = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.previsao_entrega = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.correlationId = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.importado = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.empresa = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.retirada_balcao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.agendado = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.ocorrencia_texto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.numero_mesa = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.novo_pedido = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.codigo_coleta = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.lblTextoTroco = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.nbcMenu = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.btnEmpresa = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnBloqueiaDesbloqueiaProdutos = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnAtualizarProduto = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem1 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem2 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem3 = New DevExpress.XtraNavBar.NavBarItem()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.btnPronto = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTotalPedidos = New DevExpress.XtraEditors.LabelControl()
        Me.lblIconeNet = New DevExpress.XtraEditors.LabelControl()
        Me.txtErro = New DevExpress.XtraEditors.MemoEdit()
        Me.btnCancelarPedido = New DevExpress.XtraEditors.SimpleButton()
        Me.lblVersao = New DevExpress.XtraEditors.LabelControl()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.txtProcura = New DevExpress.XtraEditors.TextEdit()
        Me.cboOpcao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnImprimir = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOperacao = New DevExpress.XtraEditors.SimpleButton()
        Me.grdControlPagamento = New DevExpress.XtraGrid.GridControl()
        Me.tvPagamento = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.retirada_balcao_total = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlCliente = New DevExpress.XtraGrid.GridControl()
        Me.tvCliente = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.codigo_cliente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.referencia = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.grdControlPedidos = New DevExpress.XtraGrid.GridControl()
        Me.tvPedidos = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.lcgGrupos = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciPedidos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCliente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciProdutos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPagamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciOperacaoBotacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciOpcao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciProcura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciImprimir = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLogoAtual = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciVersao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnCancelarPedido = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciErro = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciIconeNet = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTotalPedidos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnPronto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tmrChecaPedido = New System.Windows.Forms.Timer(Me.components)
        Me.tmrChecaStatusthead = New System.Windows.Forms.Timer(Me.components)
        Me.acAlertaPedido = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.acInternet = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.tmrInternet = New System.Windows.Forms.Timer(Me.components)
        Me.tmrError = New System.Windows.Forms.Timer(Me.components)
        Me.notificacao = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.bgWorkPedidos = New System.ComponentModel.BackgroundWorker()
        CType(Me.nbcMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.txtErro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProcura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOpcao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPagamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvPagamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgGrupos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPagamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOperacaoBotacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOpcao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciProcura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciImprimir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLogoAtual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVersao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnCancelarPedido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciErro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciIconeNet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTotalPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnPronto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'subtotal
        '
        Me.subtotal.DisplayFormat.FormatString = "{0:c2}"
        Me.subtotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.subtotal.FieldName = "subtotal"
        Me.subtotal.Name = "subtotal"
        Me.subtotal.Visible = True
        Me.subtotal.VisibleIndex = 0
        '
        'taxa
        '
        Me.taxa.DisplayFormat.FormatString = "{0:c2}"
        Me.taxa.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.taxa.FieldName = "taxa"
        Me.taxa.Name = "taxa"
        Me.taxa.Visible = True
        Me.taxa.VisibleIndex = 1
        '
        'total
        '
        Me.total.DisplayFormat.FormatString = "{0:c2}"
        Me.total.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.total.FieldName = "total"
        Me.total.Name = "total"
        Me.total.Visible = True
        Me.total.VisibleIndex = 2
        '
        'pagamento
        '
        Me.pagamento.FieldName = "pagamento"
        Me.pagamento.Name = "pagamento"
        Me.pagamento.Visible = True
        Me.pagamento.VisibleIndex = 3
        '
        'cpf
        '
        Me.cpf.FieldName = "cpf"
        Me.cpf.Name = "cpf"
        Me.cpf.Visible = True
        Me.cpf.VisibleIndex = 4
        '
        'troco_para
        '
        Me.troco_para.DisplayFormat.FormatString = "{0:c2}"
        Me.troco_para.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.troco_para.FieldName = "troco_para"
        Me.troco_para.Name = "troco_para"
        Me.troco_para.Visible = True
        Me.troco_para.VisibleIndex = 5
        '
        'pagamento_online_texto
        '
        Me.pagamento_online_texto.FieldName = "pagamento_online_texto"
        Me.pagamento_online_texto.Name = "pagamento_online_texto"
        Me.pagamento_online_texto.Visible = True
        Me.pagamento_online_texto.VisibleIndex = 7
        '
        'desconto_empresa
        '
        Me.desconto_empresa.DisplayFormat.FormatString = "{0:c2}"
        Me.desconto_empresa.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.desconto_empresa.FieldName = "desconto_empresa"
        Me.desconto_empresa.Name = "desconto_empresa"
        Me.desconto_empresa.Visible = True
        Me.desconto_empresa.VisibleIndex = 9
        '
        'desconto_ifood
        '
        Me.desconto_ifood.DisplayFormat.FormatString = "{0:c2}"
        Me.desconto_ifood.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.desconto_ifood.FieldName = "desconto_ifood"
        Me.desconto_ifood.Name = "desconto_ifood"
        Me.desconto_ifood.Visible = True
        Me.desconto_ifood.VisibleIndex = 10
        '
        'nome_cliente_ifood
        '
        Me.nome_cliente_ifood.FieldName = "nome_cliente"
        Me.nome_cliente_ifood.Name = "nome_cliente_ifood"
        Me.nome_cliente_ifood.Visible = True
        Me.nome_cliente_ifood.VisibleIndex = 1
        '
        'telefone
        '
        Me.telefone.FieldName = "telefone"
        Me.telefone.Name = "telefone"
        Me.telefone.Visible = True
        Me.telefone.VisibleIndex = 8
        '
        'cep
        '
        Me.cep.FieldName = "cep"
        Me.cep.Name = "cep"
        Me.cep.Visible = True
        Me.cep.VisibleIndex = 5
        '
        'endereco
        '
        Me.endereco.FieldName = "endereco"
        Me.endereco.Name = "endereco"
        Me.endereco.Visible = True
        Me.endereco.VisibleIndex = 2
        '
        'bairro
        '
        Me.bairro.FieldName = "bairro"
        Me.bairro.Name = "bairro"
        Me.bairro.Visible = True
        Me.bairro.VisibleIndex = 4
        '
        'cidade
        '
        Me.cidade.FieldName = "cidade"
        Me.cidade.Name = "cidade"
        Me.cidade.Visible = True
        Me.cidade.VisibleIndex = 3
        '
        'complemento
        '
        Me.complemento.FieldName = "complemento"
        Me.complemento.Name = "complemento"
        Me.complemento.Visible = True
        Me.complemento.VisibleIndex = 6
        '
        'code
        '
        Me.code.Caption = "code"
        Me.code.FieldName = "code"
        Me.code.Name = "code"
        Me.code.Visible = True
        Me.code.VisibleIndex = 1
        '
        'status
        '
        Me.status.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.status.AppearanceCell.Options.UseBackColor = True
        Me.status.FieldName = "status"
        Me.status.Name = "status"
        Me.status.ToolTip = "Status da operação no IFood"
        Me.status.Visible = True
        Me.status.VisibleIndex = 5
        '
        'numero_pedido_ifood
        '
        Me.numero_pedido_ifood.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.numero_pedido_ifood.FieldName = "numero_pedido_ifood"
        Me.numero_pedido_ifood.Name = "numero_pedido_ifood"
        Me.numero_pedido_ifood.ToolTip = "Nº do Pedido no IFood"
        Me.numero_pedido_ifood.Visible = True
        Me.numero_pedido_ifood.VisibleIndex = 0
        '
        'nome_cliente
        '
        Me.nome_cliente.FieldName = "nome_cliente"
        Me.nome_cliente.Name = "nome_cliente"
        Me.nome_cliente.ToolTip = "Nome do cliente no IFood"
        Me.nome_cliente.Visible = True
        Me.nome_cliente.VisibleIndex = 2
        '
        'createdAt
        '
        Me.createdAt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.createdAt.FieldName = "createdAt"
        Me.createdAt.Name = "createdAt"
        Me.createdAt.Visible = True
        Me.createdAt.VisibleIndex = 3
        '
        'previsao_entrega
        '
        Me.previsao_entrega.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.previsao_entrega.FieldName = "previsao_entrega"
        Me.previsao_entrega.Name = "previsao_entrega"
        Me.previsao_entrega.ToolTip = "Data de previsão de Entrega"
        Me.previsao_entrega.Visible = True
        Me.previsao_entrega.VisibleIndex = 4
        '
        'correlationId
        '
        Me.correlationId.FieldName = "correlationId"
        Me.correlationId.Name = "correlationId"
        Me.correlationId.Visible = True
        Me.correlationId.VisibleIndex = 6
        '
        'importado
        '
        Me.importado.FieldName = "importado"
        Me.importado.Name = "importado"
        Me.importado.ToolTip = "Caso esteja como IMPORTADO o sistema conseguiu importar todos os produtos automát" &
    "icamente, se caso estiver manual algum parametro no produto esta estava configur" &
    "ado corretamente."
        Me.importado.Visible = True
        Me.importado.VisibleIndex = 7
        '
        'empresa
        '
        Me.empresa.FieldName = "empresa"
        Me.empresa.Name = "empresa"
        Me.empresa.Visible = True
        Me.empresa.VisibleIndex = 8
        '
        'retirada_balcao
        '
        Me.retirada_balcao.FieldName = "retirada_balcao"
        Me.retirada_balcao.Name = "retirada_balcao"
        Me.retirada_balcao.ToolTip = "Cliente irá retirar o pedido no balcão"
        Me.retirada_balcao.Visible = True
        Me.retirada_balcao.VisibleIndex = 9
        '
        'agendado
        '
        Me.agendado.Caption = "agendado"
        Me.agendado.FieldName = "agendado"
        Me.agendado.Name = "agendado"
        Me.agendado.Visible = True
        Me.agendado.VisibleIndex = 10
        '
        'ocorrencia_texto
        '
        Me.ocorrencia_texto.Caption = "ocorrencia_texto"
        Me.ocorrencia_texto.FieldName = "ocorrencia_texto"
        Me.ocorrencia_texto.Name = "ocorrencia_texto"
        Me.ocorrencia_texto.Visible = True
        Me.ocorrencia_texto.VisibleIndex = 11
        '
        'numero_mesa
        '
        Me.numero_mesa.Caption = "numero_mesa"
        Me.numero_mesa.FieldName = "numero_mesa"
        Me.numero_mesa.Name = "numero_mesa"
        Me.numero_mesa.ToolTip = "Pedido feito nesta mesa"
        Me.numero_mesa.Visible = True
        Me.numero_mesa.VisibleIndex = 12
        '
        'novo_pedido
        '
        Me.novo_pedido.Caption = "Pedido Novo"
        Me.novo_pedido.FieldName = "novo_pedido"
        Me.novo_pedido.Name = "novo_pedido"
        Me.novo_pedido.Visible = True
        Me.novo_pedido.VisibleIndex = 13
        '
        'codigo_coleta
        '
        Me.codigo_coleta.Caption = "Código Coleta"
        Me.codigo_coleta.FieldName = "codigo_coleta"
        Me.codigo_coleta.Name = "codigo_coleta"
        Me.codigo_coleta.OptionsColumn.ShowCaption = True
        Me.codigo_coleta.Visible = True
        Me.codigo_coleta.VisibleIndex = 14
        '
        'lblTextoTroco
        '
        Me.lblTextoTroco.Caption = "Levar Troco para R$ "
        Me.lblTextoTroco.Name = "lblTextoTroco"
        Me.lblTextoTroco.Visible = True
        Me.lblTextoTroco.VisibleIndex = 6
        '
        'nbcMenu
        '
        Me.nbcMenu.ActiveGroup = Me.NavBarGroup1
        Me.nbcMenu.Appearance.GroupHeader.Options.UseTextOptions = True
        Me.nbcMenu.Appearance.GroupHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.nbcMenu.Appearance.GroupHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.nbcMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.nbcMenu.GroupBackgroundImage = CType(resources.GetObject("nbcMenu.GroupBackgroundImage"), System.Drawing.Image)
        Me.nbcMenu.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup1})
        Me.nbcMenu.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.btnEmpresa, Me.btnBloqueiaDesbloqueiaProdutos, Me.btnAtualizarProduto, Me.NavBarItem1, Me.NavBarItem2, Me.NavBarItem3})
        Me.nbcMenu.Location = New System.Drawing.Point(0, 0)
        Me.nbcMenu.Name = "nbcMenu"
        Me.nbcMenu.OptionsNavPane.ExpandedWidth = 123
        Me.nbcMenu.OptionsNavPane.ShowHeaderText = False
        Me.nbcMenu.OptionsNavPane.ShowOverflowPanel = False
        Me.nbcMenu.OptionsNavPane.ShowSplitter = False
        Me.nbcMenu.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.NavigationPane
        Me.nbcMenu.Size = New System.Drawing.Size(123, 730)
        Me.nbcMenu.TabIndex = 0
        Me.nbcMenu.Text = "NavBarControl1"
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Caption = "Menu"
        Me.NavBarGroup1.Expanded = True
        Me.NavBarGroup1.ImageOptions.LargeImage = CType(resources.GetObject("NavBarGroup1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup1.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.btnEmpresa), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnBloqueiaDesbloqueiaProdutos), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnAtualizarProduto)})
        Me.NavBarGroup1.Name = "NavBarGroup1"
        Me.NavBarGroup1.Visible = False
        '
        'btnEmpresa
        '
        Me.btnEmpresa.Caption = "Empresa"
        Me.btnEmpresa.ImageOptions.SmallImage = CType(resources.GetObject("btnEmpresa.ImageOptions.SmallImage"), System.Drawing.Image)
        Me.btnEmpresa.Name = "btnEmpresa"
        ToolTipTitleItem1.Text = "Empresa"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Fecha ou Abre a loja no IFood"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Cydarel"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem4)
        Me.btnEmpresa.SuperTip = SuperToolTip1
        '
        'btnBloqueiaDesbloqueiaProdutos
        '
        Me.btnBloqueiaDesbloqueiaProdutos.Caption = "Pausar Produtos"
        Me.btnBloqueiaDesbloqueiaProdutos.ImageOptions.LargeImage = My.Resources.Resources.Bloquear
        Me.btnBloqueiaDesbloqueiaProdutos.ImageOptions.SmallImage = My.Resources.Resources.Bloquear
        Me.btnBloqueiaDesbloqueiaProdutos.Name = "btnBloqueiaDesbloqueiaProdutos"
        ToolTipTitleItem2.Text = "Produtos"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Bloqueia ou desbloqueia a venda de um determinado produto"
        ToolTipTitleItem5.LeftIndent = 6
        ToolTipTitleItem5.Text = "Cydarel"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem5)
        Me.btnBloqueiaDesbloqueiaProdutos.SuperTip = SuperToolTip2
        '
        'btnAtualizarProduto
        '
        Me.btnAtualizarProduto.Caption = "Atualizar Produto"
        Me.btnAtualizarProduto.ImageOptions.LargeImage = CType(resources.GetObject("btnAtualizarProduto.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnAtualizarProduto.ImageOptions.SmallImage = CType(resources.GetObject("btnAtualizarProduto.ImageOptions.SmallImage"), System.Drawing.Image)
        Me.btnAtualizarProduto.Name = "btnAtualizarProduto"
        '
        'NavBarItem1
        '
        Me.NavBarItem1.Caption = "NavBarItem1"
        Me.NavBarItem1.Name = "NavBarItem1"
        '
        'NavBarItem2
        '
        Me.NavBarItem2.Caption = "NavBarItem2"
        Me.NavBarItem2.Name = "NavBarItem2"
        '
        'NavBarItem3
        '
        Me.NavBarItem3.Caption = "NavBarItem3"
        Me.NavBarItem3.Name = "NavBarItem3"
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.btnPronto)
        Me.lcBase.Controls.Add(Me.lblTotalPedidos)
        Me.lcBase.Controls.Add(Me.lblIconeNet)
        Me.lcBase.Controls.Add(Me.txtErro)
        Me.lcBase.Controls.Add(Me.btnCancelarPedido)
        Me.lcBase.Controls.Add(Me.lblVersao)
        Me.lcBase.Controls.Add(Me.PictureEdit1)
        Me.lcBase.Controls.Add(Me.txtProcura)
        Me.lcBase.Controls.Add(Me.cboOpcao)
        Me.lcBase.Controls.Add(Me.btnImprimir)
        Me.lcBase.Controls.Add(Me.btnOperacao)
        Me.lcBase.Controls.Add(Me.grdControlPagamento)
        Me.lcBase.Controls.Add(Me.grdControlProdutos)
        Me.lcBase.Controls.Add(Me.grdControlCliente)
        Me.lcBase.Controls.Add(Me.grdControlPedidos)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(123, 0)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1063, 481, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgGrupos
        Me.lcBase.Size = New System.Drawing.Size(885, 730)
        Me.lcBase.TabIndex = 1
        Me.lcBase.Text = "LayoutControl1"
        '
        'btnPronto
        '
        Me.btnPronto.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPronto.Appearance.Options.UseFont = True
        Me.btnPronto.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnPronto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPronto.ImageOptions.Image = CType(resources.GetObject("btnPronto.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPronto.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnPronto.Location = New System.Drawing.Point(584, 678)
        Me.btnPronto.Name = "btnPronto"
        Me.btnPronto.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnPronto.Size = New System.Drawing.Size(120, 40)
        ToolTipTitleItem3.Text = "Retirada Balcão"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Quando a mercadoria estiver pronta avise ao cliente!"
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Cydarel"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.btnPronto.SuperTip = SuperToolTip3
        Me.btnPronto.TabIndex = 16
        Me.btnPronto.Text = "Pronto"
        '
        'lblTotalPedidos
        '
        Me.lblTotalPedidos.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPedidos.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.lblTotalPedidos.Appearance.Options.UseFont = True
        Me.lblTotalPedidos.Appearance.Options.UseForeColor = True
        Me.lblTotalPedidos.Location = New System.Drawing.Point(55, 701)
        Me.lblTotalPedidos.Name = "lblTotalPedidos"
        Me.lblTotalPedidos.Size = New System.Drawing.Size(61, 14)
        Me.lblTotalPedidos.TabIndex = 15
        Me.lblTotalPedidos.Text = "Total Nº 0"
        '
        'lblIconeNet
        '
        Me.lblIconeNet.ImageOptions.Image = My.Resources.Resources.wifiConexao16x16
        Me.lblIconeNet.Location = New System.Drawing.Point(12, 698)
        Me.lblIconeNet.Name = "lblIconeNet"
        Me.lblIconeNet.Size = New System.Drawing.Size(20, 20)
        Me.lblIconeNet.TabIndex = 14
        Me.lblIconeNet.Text = " "
        '
        'txtErro
        '
        Me.txtErro.EditValue = ""
        Me.txtErro.Location = New System.Drawing.Point(12, 390)
        Me.txtErro.Name = "txtErro"
        Me.txtErro.Properties.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.txtErro.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErro.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtErro.Properties.Appearance.Options.UseBackColor = True
        Me.txtErro.Properties.Appearance.Options.UseFont = True
        Me.txtErro.Properties.Appearance.Options.UseForeColor = True
        Me.txtErro.Size = New System.Drawing.Size(300, 178)
        Me.txtErro.TabIndex = 13
        '
        'btnCancelarPedido
        '
        Me.btnCancelarPedido.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelarPedido.Appearance.Options.UseFont = True
        Me.btnCancelarPedido.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnCancelarPedido.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancelarPedido.ImageOptions.Image = CType(resources.GetObject("btnCancelarPedido.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCancelarPedido.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnCancelarPedido.Location = New System.Drawing.Point(430, 678)
        Me.btnCancelarPedido.Name = "btnCancelarPedido"
        Me.btnCancelarPedido.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnCancelarPedido.Size = New System.Drawing.Size(150, 40)
        Me.btnCancelarPedido.TabIndex = 12
        Me.btnCancelarPedido.Text = "Cancelar Pedido"
        '
        'lblVersao
        '
        Me.lblVersao.Appearance.Options.UseTextOptions = True
        Me.lblVersao.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblVersao.Location = New System.Drawing.Point(140, 698)
        Me.lblVersao.Name = "lblVersao"
        Me.lblVersao.Size = New System.Drawing.Size(172, 20)
        Me.lblVersao.TabIndex = 11
        Me.lblVersao.Text = "Versão:"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = CType(resources.GetObject("PictureEdit1.EditValue"), Object)
        Me.PictureEdit1.Location = New System.Drawing.Point(12, 572)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.PictureEdit1.Size = New System.Drawing.Size(300, 122)
        Me.PictureEdit1.TabIndex = 10
        '
        'txtProcura
        '
        Me.txtProcura.Location = New System.Drawing.Point(126, 28)
        Me.txtProcura.Name = "txtProcura"
        Me.txtProcura.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtProcura.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtProcura.Size = New System.Drawing.Size(185, 20)
        Me.txtProcura.TabIndex = 1
        '
        'cboOpcao
        '
        Me.cboOpcao.EnterMoveNextControl = True
        Me.cboOpcao.Location = New System.Drawing.Point(12, 28)
        Me.cboOpcao.Name = "cboOpcao"
        Me.cboOpcao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboOpcao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboOpcao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOpcao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboOpcao.Size = New System.Drawing.Size(110, 20)
        Me.cboOpcao.TabIndex = 0
        '
        'btnImprimir
        '
        Me.btnImprimir.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.Appearance.Options.UseFont = True
        Me.btnImprimir.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnImprimir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImprimir.ImageOptions.Image = CType(resources.GetObject("btnImprimir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnImprimir.Location = New System.Drawing.Point(316, 678)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnImprimir.Size = New System.Drawing.Size(110, 40)
        Me.btnImprimir.TabIndex = 9
        Me.btnImprimir.Text = "Imprimir"
        '
        'btnOperacao
        '
        Me.btnOperacao.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOperacao.Appearance.Options.UseFont = True
        Me.btnOperacao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnOperacao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOperacao.ImageOptions.Image = CType(resources.GetObject("btnOperacao.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOperacao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnOperacao.Location = New System.Drawing.Point(753, 678)
        Me.btnOperacao.Name = "btnOperacao"
        Me.btnOperacao.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnOperacao.Size = New System.Drawing.Size(120, 40)
        Me.btnOperacao.TabIndex = 8
        Me.btnOperacao.Text = "Confirmar"
        '
        'grdControlPagamento
        '
        Me.grdControlPagamento.Location = New System.Drawing.Point(316, 544)
        Me.grdControlPagamento.MainView = Me.tvPagamento
        Me.grdControlPagamento.Name = "grdControlPagamento"
        Me.grdControlPagamento.Size = New System.Drawing.Size(557, 130)
        Me.grdControlPagamento.TabIndex = 5
        Me.grdControlPagamento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvPagamento})
        '
        'tvPagamento
        '
        Me.tvPagamento.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.subtotal, Me.taxa, Me.total, Me.pagamento, Me.cpf, Me.troco_para, Me.lblTextoTroco, Me.pagamento_online_texto, Me.retirada_balcao_total, Me.desconto_empresa, Me.desconto_ifood})
        Me.tvPagamento.GridControl = Me.grdControlPagamento
        Me.tvPagamento.Name = "tvPagamento"
        Me.tvPagamento.OptionsTiles.ItemSize = New System.Drawing.Size(570, 106)
        Me.tvPagamento.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.tvPagamento.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        TableColumnDefinition1.Length.Value = 258.0R
        TableColumnDefinition2.Length.Value = 41.0R
        TableColumnDefinition3.Length.Value = 247.0R
        Me.tvPagamento.TileColumns.Add(TableColumnDefinition1)
        Me.tvPagamento.TileColumns.Add(TableColumnDefinition2)
        Me.tvPagamento.TileColumns.Add(TableColumnDefinition3)
        Me.tvPagamento.TileRows.Add(TableRowDefinition1)
        Me.tvPagamento.TileRows.Add(TableRowDefinition2)
        Me.tvPagamento.TileRows.Add(TableRowDefinition3)
        Me.tvPagamento.TileRows.Add(TableRowDefinition4)
        Me.tvPagamento.TileRows.Add(TableRowDefinition5)
        TableSpan1.ColumnIndex = 1
        TableSpan1.RowSpan = 3
        TableSpan2.RowSpan = 2
        Me.tvPagamento.TileSpans.Add(TableSpan1)
        Me.tvPagamento.TileSpans.Add(TableSpan2)
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.subtotal
        TileViewItemElement1.ColumnIndex = 2
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement1.Text = "subtotal"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Column = Me.taxa
        TileViewItemElement2.ColumnIndex = 2
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement2.RowIndex = 1
        TileViewItemElement2.Text = "taxa"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement3.Appearance.Normal.Options.UseFont = True
        TileViewItemElement3.Column = Me.total
        TileViewItemElement3.ColumnIndex = 2
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement3.RowIndex = 4
        TileViewItemElement3.Text = "total"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement4.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement4.Appearance.Normal.Options.UseFont = True
        TileViewItemElement4.Column = Me.pagamento
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement4.RowIndex = 1
        TileViewItemElement4.Text = "pagamento"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement5.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement5.Appearance.Normal.Options.UseFont = True
        TileViewItemElement5.Column = Me.cpf
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement5.RowIndex = 4
        TileViewItemElement5.Text = "cpf"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement6.Appearance.Normal.BackColor = System.Drawing.Color.Maroon
        TileViewItemElement6.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement6.Appearance.Normal.ForeColor = System.Drawing.Color.White
        TileViewItemElement6.Appearance.Normal.Options.UseBackColor = True
        TileViewItemElement6.Appearance.Normal.Options.UseFont = True
        TileViewItemElement6.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement6.Column = Me.troco_para
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement6.RowIndex = 2
        TileViewItemElement6.Text = "troco_para"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement7.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement7.Appearance.Normal.Options.UseFont = True
        TileViewItemElement7.Column = Me.pagamento_online_texto
        TileViewItemElement7.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement7.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement7.Text = "pagamento_online_texto"
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement8.Column = Me.desconto_empresa
        TileViewItemElement8.ColumnIndex = 2
        TileViewItemElement8.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement8.RowIndex = 2
        TileViewItemElement8.Text = "desconto_empresa"
        TileViewItemElement8.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement9.Column = Me.desconto_ifood
        TileViewItemElement9.ColumnIndex = 2
        TileViewItemElement9.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement9.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement9.RowIndex = 3
        TileViewItemElement9.Text = "desconto_ifood"
        TileViewItemElement9.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement10.ColumnIndex = 2
        TileViewItemElement10.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement10.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement10.RowIndex = 2
        TileViewItemElement10.Text = "Desconto Restaurante"
        TileViewItemElement10.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement11.ColumnIndex = 2
        TileViewItemElement11.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement11.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement11.RowIndex = 3
        TileViewItemElement11.Text = "Desconto MarketPlace"
        TileViewItemElement11.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement12.ColumnIndex = 2
        TileViewItemElement12.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement12.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement12.Text = "SubTotal"
        TileViewItemElement12.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement13.ColumnIndex = 2
        TileViewItemElement13.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement13.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement13.RowIndex = 1
        TileViewItemElement13.Text = "Taxa"
        TileViewItemElement13.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        Me.tvPagamento.TileTemplate.Add(TileViewItemElement1)
        Me.tvPagamento.TileTemplate.Add(TileViewItemElement2)
        Me.tvPagamento.TileTemplate.Add(TileViewItemElement3)
        Me.tvPagamento.TileTemplate.Add(TileViewItemElement4)
        Me.tvPagamento.TileTemplate.Add(TileViewItemElement5)
        Me.tvPagamento.TileTemplate.Add(TileViewItemElement6)
        Me.tvPagamento.TileTemplate.Add(TileViewItemElement7)
        Me.tvPagamento.TileTemplate.Add(TileViewItemElement8)
        Me.tvPagamento.TileTemplate.Add(TileViewItemElement9)
        Me.tvPagamento.TileTemplate.Add(TileViewItemElement10)
        Me.tvPagamento.TileTemplate.Add(TileViewItemElement11)
        Me.tvPagamento.TileTemplate.Add(TileViewItemElement12)
        Me.tvPagamento.TileTemplate.Add(TileViewItemElement13)
        '
        'retirada_balcao_total
        '
        Me.retirada_balcao_total.FieldName = "retirada_balcao"
        Me.retirada_balcao_total.Name = "retirada_balcao_total"
        Me.retirada_balcao_total.Visible = True
        Me.retirada_balcao_total.VisibleIndex = 8
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(316, 141)
        Me.grdControlProdutos.MainView = Me.grdViewProdutos
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(557, 399)
        Me.grdControlProdutos.TabIndex = 4
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutos})
        '
        'grdViewProdutos
        '
        Me.grdViewProdutos.GridControl = Me.grdControlProdutos
        Me.grdViewProdutos.Name = "grdViewProdutos"
        '
        'grdControlCliente
        '
        Me.grdControlCliente.Location = New System.Drawing.Point(316, 12)
        Me.grdControlCliente.MainView = Me.tvCliente
        Me.grdControlCliente.Name = "grdControlCliente"
        Me.grdControlCliente.Size = New System.Drawing.Size(557, 125)
        Me.grdControlCliente.TabIndex = 3
        Me.grdControlCliente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvCliente})
        '
        'tvCliente
        '
        Me.tvCliente.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.codigo_cliente, Me.nome_cliente_ifood, Me.endereco, Me.cidade, Me.bairro, Me.cep, Me.complemento, Me.referencia, Me.telefone})
        Me.tvCliente.GridControl = Me.grdControlCliente
        Me.tvCliente.Name = "tvCliente"
        Me.tvCliente.OptionsTiles.ItemSize = New System.Drawing.Size(594, 102)
        Me.tvCliente.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.tvCliente.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        TableColumnDefinition4.Length.Value = 78.0R
        TableColumnDefinition5.Length.Value = 302.0R
        TableColumnDefinition6.Length.Value = 190.0R
        Me.tvCliente.TileColumns.Add(TableColumnDefinition4)
        Me.tvCliente.TileColumns.Add(TableColumnDefinition5)
        Me.tvCliente.TileColumns.Add(TableColumnDefinition6)
        TableRowDefinition6.Length.Value = 40.0R
        TableRowDefinition7.Length.Value = 29.0R
        TableRowDefinition8.Length.Value = 35.0R
        Me.tvCliente.TileRows.Add(TableRowDefinition6)
        Me.tvCliente.TileRows.Add(TableRowDefinition7)
        Me.tvCliente.TileRows.Add(TableRowDefinition8)
        TableSpan3.ColumnSpan = 3
        TableSpan4.ColumnIndex = 1
        TableSpan4.ColumnSpan = 2
        TableSpan4.RowIndex = 1
        TableSpan5.ColumnSpan = 3
        TableSpan5.RowIndex = 2
        Me.tvCliente.TileSpans.Add(TableSpan3)
        Me.tvCliente.TileSpans.Add(TableSpan4)
        Me.tvCliente.TileSpans.Add(TableSpan5)
        TileViewItemElement14.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement14.Appearance.Normal.Options.UseFont = True
        TileViewItemElement14.Column = Me.nome_cliente_ifood
        TileViewItemElement14.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement14.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement14.Text = "nome_cliente_ifood"
        TileViewItemElement14.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement15.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement15.Appearance.Normal.Options.UseFont = True
        TileViewItemElement15.Column = Me.telefone
        TileViewItemElement15.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement15.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement15.Text = "telefone"
        TileViewItemElement15.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement16.Column = Me.cep
        TileViewItemElement16.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement16.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement16.RowIndex = 1
        TileViewItemElement16.Text = "cep"
        TileViewItemElement16.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement17.Column = Me.endereco
        TileViewItemElement17.ColumnIndex = 1
        TileViewItemElement17.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement17.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement17.RowIndex = 1
        TileViewItemElement17.Text = "endereco"
        TileViewItemElement17.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement18.Column = Me.bairro
        TileViewItemElement18.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement18.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement18.RowIndex = 2
        TileViewItemElement18.Text = "bairro"
        TileViewItemElement18.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement19.Column = Me.cidade
        TileViewItemElement19.ColumnIndex = 1
        TileViewItemElement19.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement19.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement19.RowIndex = 2
        TileViewItemElement19.Text = "cidade"
        TileViewItemElement19.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement20.Column = Me.complemento
        TileViewItemElement20.ColumnIndex = 1
        TileViewItemElement20.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement20.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement20.RowIndex = 1
        TileViewItemElement20.Text = "complemento"
        TileViewItemElement20.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        Me.tvCliente.TileTemplate.Add(TileViewItemElement14)
        Me.tvCliente.TileTemplate.Add(TileViewItemElement15)
        Me.tvCliente.TileTemplate.Add(TileViewItemElement16)
        Me.tvCliente.TileTemplate.Add(TileViewItemElement17)
        Me.tvCliente.TileTemplate.Add(TileViewItemElement18)
        Me.tvCliente.TileTemplate.Add(TileViewItemElement19)
        Me.tvCliente.TileTemplate.Add(TileViewItemElement20)
        '
        'codigo_cliente
        '
        Me.codigo_cliente.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.codigo_cliente.FieldName = "codigo_cliente"
        Me.codigo_cliente.Name = "codigo_cliente"
        Me.codigo_cliente.Visible = True
        Me.codigo_cliente.VisibleIndex = 0
        '
        'referencia
        '
        Me.referencia.FieldName = "referencia"
        Me.referencia.Name = "referencia"
        Me.referencia.Visible = True
        Me.referencia.VisibleIndex = 7
        '
        'grdControlPedidos
        '
        Me.grdControlPedidos.Location = New System.Drawing.Point(12, 52)
        Me.grdControlPedidos.MainView = Me.tvPedidos
        Me.grdControlPedidos.Name = "grdControlPedidos"
        Me.grdControlPedidos.Size = New System.Drawing.Size(300, 318)
        Me.grdControlPedidos.TabIndex = 2
        Me.grdControlPedidos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvPedidos})
        '
        'tvPedidos
        '
        Me.tvPedidos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.numero_pedido_ifood, Me.nome_cliente, Me.createdAt, Me.previsao_entrega, Me.status, Me.correlationId, Me.importado, Me.empresa, Me.retirada_balcao, Me.agendado, Me.ocorrencia_texto, Me.numero_mesa, Me.code, Me.novo_pedido, Me.codigo_coleta})
        Me.tvPedidos.GridControl = Me.grdControlPedidos
        Me.tvPedidos.Name = "tvPedidos"
        Me.tvPedidos.OptionsTiles.ItemSize = New System.Drawing.Size(454, 90)
        Me.tvPedidos.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.tvPedidos.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        TableColumnDefinition7.Length.Value = 289.0R
        TableColumnDefinition8.Length.Value = 9.0R
        TableColumnDefinition9.Length.Value = 132.0R
        Me.tvPedidos.TileColumns.Add(TableColumnDefinition7)
        Me.tvPedidos.TileColumns.Add(TableColumnDefinition8)
        Me.tvPedidos.TileColumns.Add(TableColumnDefinition9)
        TableRowDefinition9.Length.Value = 36.0R
        TableRowDefinition10.Length.Value = 28.0R
        Me.tvPedidos.TileRows.Add(TableRowDefinition9)
        Me.tvPedidos.TileRows.Add(TableRowDefinition10)
        TableSpan6.ColumnIndex = 1
        TableSpan6.RowSpan = 2
        TableSpan7.ColumnIndex = 2
        TableSpan7.RowSpan = 2
        Me.tvPedidos.TileSpans.Add(TableSpan6)
        Me.tvPedidos.TileSpans.Add(TableSpan7)
        TileViewItemElement21.AnchorAlignment = DevExpress.Utils.AnchorAlignment.Left
        TileViewItemElement21.AnchorElementIndex = 1
        TileViewItemElement21.AnchorIndent = 0
        TileViewItemElement21.AnchorOffset = New System.Drawing.Point(0, 45)
        TileViewItemElement21.Column = Me.code
        TileViewItemElement21.ColumnIndex = 2
        TileViewItemElement21.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        TileViewItemElement21.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement21.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement21.Text = "code"
        TileViewItemElement21.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement21.TextVisible = False
        TileViewItemElement22.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement22.Appearance.Normal.Options.UseFont = True
        TileViewItemElement22.Column = Me.status
        TileViewItemElement22.ColumnIndex = 2
        TileViewItemElement22.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement22.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement22.Text = "status"
        TileViewItemElement22.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement23.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement23.Appearance.Normal.Options.UseFont = True
        TileViewItemElement23.Column = Me.numero_pedido_ifood
        TileViewItemElement23.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement23.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement23.Text = "numero_pedido_ifood"
        TileViewItemElement23.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement24.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement24.Appearance.Normal.Options.UseFont = True
        TileViewItemElement24.Appearance.Normal.Options.UseTextOptions = True
        TileViewItemElement24.Appearance.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TileViewItemElement24.Column = Me.nome_cliente
        TileViewItemElement24.Height = 14
        TileViewItemElement24.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement24.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement24.MaxWidth = 280
        TileViewItemElement24.RowIndex = 1
        TileViewItemElement24.Text = "nome_cliente"
        TileViewItemElement24.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileViewItemElement24.Width = 280
        TileViewItemElement25.Column = Me.createdAt
        TileViewItemElement25.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement25.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement25.Text = "createdAt"
        TileViewItemElement25.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement26.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement26.Appearance.Normal.Options.UseFont = True
        TileViewItemElement26.Column = Me.previsao_entrega
        TileViewItemElement26.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement26.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement26.Text = "previsao_entrega"
        TileViewItemElement26.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileViewItemElement27.Column = Me.correlationId
        TileViewItemElement27.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement27.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement27.Text = "correlationId"
        TileViewItemElement27.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileViewItemElement27.TextVisible = False
        TileViewItemElement28.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement28.Appearance.Normal.Options.UseFont = True
        TileViewItemElement28.Column = Me.importado
        TileViewItemElement28.ColumnIndex = 2
        TileViewItemElement28.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement28.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement28.Text = "importado"
        TileViewItemElement28.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileViewItemElement29.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement29.Appearance.Normal.Options.UseFont = True
        TileViewItemElement29.Column = Me.empresa
        TileViewItemElement29.ColumnIndex = 2
        TileViewItemElement29.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement29.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement29.Text = "empresa"
        TileViewItemElement29.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileViewItemElement30.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement30.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        TileViewItemElement30.Appearance.Normal.Options.UseFont = True
        TileViewItemElement30.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement30.Column = Me.retirada_balcao
        TileViewItemElement30.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement30.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement30.Text = "retirada_balcao"
        TileViewItemElement30.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement31.Appearance.Normal.BackColor = System.Drawing.Color.Maroon
        TileViewItemElement31.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement31.Appearance.Normal.ForeColor = System.Drawing.Color.White
        TileViewItemElement31.Appearance.Normal.Options.UseBackColor = True
        TileViewItemElement31.Appearance.Normal.Options.UseFont = True
        TileViewItemElement31.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement31.Column = Me.agendado
        TileViewItemElement31.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement31.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement31.RowIndex = 1
        TileViewItemElement31.Text = "agendado"
        TileViewItemElement31.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement32.Column = Me.ocorrencia_texto
        TileViewItemElement32.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement32.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement32.Text = "ocorrencia_texto"
        TileViewItemElement32.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement32.TextVisible = False
        TileViewItemElement33.Column = Me.numero_mesa
        TileViewItemElement33.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement33.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement33.Text = "numero_mesa"
        TileViewItemElement33.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement33.TextVisible = False
        TileViewItemElement34.AnchorAlignment = DevExpress.Utils.AnchorAlignment.Right
        TileViewItemElement34.AnchorElementIndex = 10
        TileViewItemElement34.Appearance.Normal.BackColor = System.Drawing.Color.Green
        TileViewItemElement34.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        TileViewItemElement34.Appearance.Normal.ForeColor = System.Drawing.Color.White
        TileViewItemElement34.Appearance.Normal.Options.UseBackColor = True
        TileViewItemElement34.Appearance.Normal.Options.UseFont = True
        TileViewItemElement34.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement34.Column = Me.novo_pedido
        TileViewItemElement34.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement34.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement34.RowIndex = 1
        TileViewItemElement34.Text = "novo_pedido"
        TileViewItemElement34.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement35.AnchorAlignment = DevExpress.Utils.AnchorAlignment.Right
        TileViewItemElement35.AnchorElementIndex = 13
        TileViewItemElement35.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        TileViewItemElement35.Appearance.Normal.Options.UseFont = True
        TileViewItemElement35.Column = Me.codigo_coleta
        TileViewItemElement35.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement35.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement35.RowIndex = 1
        TileViewItemElement35.Text = "codigo_coleta"
        TileViewItemElement35.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement21)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement22)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement23)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement24)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement25)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement26)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement27)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement28)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement29)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement30)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement31)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement32)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement33)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement34)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement35)
        '
        'lcgGrupos
        '
        Me.lcgGrupos.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgGrupos.GroupBordersVisible = False
        Me.lcgGrupos.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciPedidos, Me.lciCliente, Me.lciProdutos, Me.lciPagamento, Me.lciOperacaoBotacao, Me.lciOpcao, Me.lciProcura, Me.lciImprimir, Me.lciLogoAtual, Me.lciVersao, Me.lciBtnCancelarPedido, Me.lciErro, Me.lciIconeNet, Me.lciTotalPedidos, Me.lciBtnPronto})
        Me.lcgGrupos.Name = "Root"
        Me.lcgGrupos.Size = New System.Drawing.Size(885, 730)
        Me.lcgGrupos.TextVisible = False
        '
        'lciPedidos
        '
        Me.lciPedidos.Control = Me.grdControlPedidos
        Me.lciPedidos.Location = New System.Drawing.Point(0, 40)
        Me.lciPedidos.MaxSize = New System.Drawing.Size(304, 0)
        Me.lciPedidos.MinSize = New System.Drawing.Size(304, 24)
        Me.lciPedidos.Name = "lciPedidos"
        Me.lciPedidos.Size = New System.Drawing.Size(304, 322)
        Me.lciPedidos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPedidos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPedidos.TextVisible = False
        '
        'lciCliente
        '
        Me.lciCliente.Control = Me.grdControlCliente
        Me.lciCliente.Location = New System.Drawing.Point(304, 0)
        Me.lciCliente.MaxSize = New System.Drawing.Size(0, 129)
        Me.lciCliente.MinSize = New System.Drawing.Size(104, 129)
        Me.lciCliente.Name = "lciCliente"
        Me.lciCliente.Size = New System.Drawing.Size(561, 129)
        Me.lciCliente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCliente.TextSize = New System.Drawing.Size(0, 0)
        Me.lciCliente.TextVisible = False
        '
        'lciProdutos
        '
        Me.lciProdutos.Control = Me.grdControlProdutos
        Me.lciProdutos.Location = New System.Drawing.Point(304, 129)
        Me.lciProdutos.MinSize = New System.Drawing.Size(104, 24)
        Me.lciProdutos.Name = "lciProdutos"
        Me.lciProdutos.Size = New System.Drawing.Size(561, 403)
        Me.lciProdutos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciProdutos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciProdutos.TextVisible = False
        '
        'lciPagamento
        '
        Me.lciPagamento.Control = Me.grdControlPagamento
        Me.lciPagamento.Location = New System.Drawing.Point(304, 532)
        Me.lciPagamento.MaxSize = New System.Drawing.Size(0, 134)
        Me.lciPagamento.MinSize = New System.Drawing.Size(104, 134)
        Me.lciPagamento.Name = "lciPagamento"
        Me.lciPagamento.Size = New System.Drawing.Size(561, 134)
        Me.lciPagamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPagamento.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPagamento.TextVisible = False
        '
        'lciOperacaoBotacao
        '
        Me.lciOperacaoBotacao.Control = Me.btnOperacao
        Me.lciOperacaoBotacao.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.lciOperacaoBotacao.Location = New System.Drawing.Point(696, 666)
        Me.lciOperacaoBotacao.MaxSize = New System.Drawing.Size(124, 44)
        Me.lciOperacaoBotacao.MinSize = New System.Drawing.Size(124, 44)
        Me.lciOperacaoBotacao.Name = "lciOperacaoBotacao"
        Me.lciOperacaoBotacao.Size = New System.Drawing.Size(169, 44)
        Me.lciOperacaoBotacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOperacaoBotacao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciOperacaoBotacao.TextVisible = False
        Me.lciOperacaoBotacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciOpcao
        '
        Me.lciOpcao.Control = Me.cboOpcao
        Me.lciOpcao.Location = New System.Drawing.Point(0, 0)
        Me.lciOpcao.MaxSize = New System.Drawing.Size(114, 40)
        Me.lciOpcao.MinSize = New System.Drawing.Size(114, 40)
        Me.lciOpcao.Name = "lciOpcao"
        Me.lciOpcao.Size = New System.Drawing.Size(114, 40)
        Me.lciOpcao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOpcao.Text = "Opção"
        Me.lciOpcao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciOpcao.TextSize = New System.Drawing.Size(37, 13)
        '
        'lciProcura
        '
        Me.lciProcura.Control = Me.txtProcura
        Me.lciProcura.Location = New System.Drawing.Point(114, 0)
        Me.lciProcura.MaxSize = New System.Drawing.Size(189, 40)
        Me.lciProcura.MinSize = New System.Drawing.Size(189, 40)
        Me.lciProcura.Name = "lciProcura"
        Me.lciProcura.Size = New System.Drawing.Size(190, 40)
        Me.lciProcura.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciProcura.Text = "Procura"
        Me.lciProcura.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciProcura.TextSize = New System.Drawing.Size(37, 13)
        '
        'lciImprimir
        '
        Me.lciImprimir.Control = Me.btnImprimir
        Me.lciImprimir.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.lciImprimir.Location = New System.Drawing.Point(304, 666)
        Me.lciImprimir.MaxSize = New System.Drawing.Size(114, 44)
        Me.lciImprimir.MinSize = New System.Drawing.Size(114, 44)
        Me.lciImprimir.Name = "lciImprimir"
        Me.lciImprimir.Size = New System.Drawing.Size(114, 44)
        Me.lciImprimir.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciImprimir.TextSize = New System.Drawing.Size(0, 0)
        Me.lciImprimir.TextVisible = False
        Me.lciImprimir.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciLogoAtual
        '
        Me.lciLogoAtual.Control = Me.PictureEdit1
        Me.lciLogoAtual.Location = New System.Drawing.Point(0, 560)
        Me.lciLogoAtual.MaxSize = New System.Drawing.Size(0, 126)
        Me.lciLogoAtual.MinSize = New System.Drawing.Size(123, 126)
        Me.lciLogoAtual.Name = "lciLogoAtual"
        Me.lciLogoAtual.Size = New System.Drawing.Size(304, 126)
        Me.lciLogoAtual.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLogoAtual.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLogoAtual.TextVisible = False
        '
        'lciVersao
        '
        Me.lciVersao.Control = Me.lblVersao
        Me.lciVersao.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.lciVersao.ImageOptions.Image = CType(resources.GetObject("lciVersao.ImageOptions.Image"), System.Drawing.Image)
        Me.lciVersao.Location = New System.Drawing.Point(128, 686)
        Me.lciVersao.MaxSize = New System.Drawing.Size(0, 24)
        Me.lciVersao.MinSize = New System.Drawing.Size(41, 24)
        Me.lciVersao.Name = "lciVersao"
        Me.lciVersao.Size = New System.Drawing.Size(176, 24)
        Me.lciVersao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciVersao.Text = " "
        Me.lciVersao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciVersao.TextVisible = False
        '
        'lciBtnCancelarPedido
        '
        Me.lciBtnCancelarPedido.Control = Me.btnCancelarPedido
        Me.lciBtnCancelarPedido.Location = New System.Drawing.Point(418, 666)
        Me.lciBtnCancelarPedido.MaxSize = New System.Drawing.Size(154, 44)
        Me.lciBtnCancelarPedido.MinSize = New System.Drawing.Size(154, 44)
        Me.lciBtnCancelarPedido.Name = "lciBtnCancelarPedido"
        Me.lciBtnCancelarPedido.Size = New System.Drawing.Size(154, 44)
        Me.lciBtnCancelarPedido.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnCancelarPedido.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnCancelarPedido.TextVisible = False
        Me.lciBtnCancelarPedido.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciErro
        '
        Me.lciErro.Control = Me.txtErro
        Me.lciErro.Location = New System.Drawing.Point(0, 362)
        Me.lciErro.MinSize = New System.Drawing.Size(113, 20)
        Me.lciErro.Name = "lciErro"
        Me.lciErro.Size = New System.Drawing.Size(304, 198)
        Me.lciErro.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciErro.Text = "Error"
        Me.lciErro.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciErro.TextSize = New System.Drawing.Size(37, 13)
        Me.lciErro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciIconeNet
        '
        Me.lciIconeNet.Control = Me.lblIconeNet
        Me.lciIconeNet.Location = New System.Drawing.Point(0, 686)
        Me.lciIconeNet.MaxSize = New System.Drawing.Size(24, 24)
        Me.lciIconeNet.MinSize = New System.Drawing.Size(24, 24)
        Me.lciIconeNet.Name = "lciIconeNet"
        Me.lciIconeNet.Size = New System.Drawing.Size(24, 24)
        Me.lciIconeNet.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciIconeNet.Text = " "
        Me.lciIconeNet.TextSize = New System.Drawing.Size(0, 0)
        Me.lciIconeNet.TextVisible = False
        '
        'lciTotalPedidos
        '
        Me.lciTotalPedidos.Control = Me.lblTotalPedidos
        Me.lciTotalPedidos.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciTotalPedidos.FillControlToClientArea = False
        Me.lciTotalPedidos.Location = New System.Drawing.Point(24, 686)
        Me.lciTotalPedidos.MaxSize = New System.Drawing.Size(104, 0)
        Me.lciTotalPedidos.MinSize = New System.Drawing.Size(104, 17)
        Me.lciTotalPedidos.Name = "lciTotalPedidos"
        Me.lciTotalPedidos.Size = New System.Drawing.Size(104, 24)
        Me.lciTotalPedidos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTotalPedidos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTotalPedidos.TextVisible = False
        '
        'lciBtnPronto
        '
        Me.lciBtnPronto.Control = Me.btnPronto
        Me.lciBtnPronto.Location = New System.Drawing.Point(572, 666)
        Me.lciBtnPronto.MaxSize = New System.Drawing.Size(124, 0)
        Me.lciBtnPronto.MinSize = New System.Drawing.Size(124, 26)
        Me.lciBtnPronto.Name = "lciBtnPronto"
        Me.lciBtnPronto.Size = New System.Drawing.Size(124, 44)
        Me.lciBtnPronto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnPronto.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnPronto.TextVisible = False
        Me.lciBtnPronto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'tmrChecaPedido
        '
        Me.tmrChecaPedido.Interval = 30000
        '
        'tmrChecaStatusthead
        '
        Me.tmrChecaStatusthead.Interval = 30000
        '
        'tmrInternet
        '
        Me.tmrInternet.Enabled = True
        '
        'tmrError
        '
        Me.tmrError.Enabled = True
        Me.tmrError.Interval = 10000
        '
        'notificacao
        '
        Me.notificacao.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.notificacao.Icon = CType(resources.GetObject("notificacao.Icon"), System.Drawing.Icon)
        Me.notificacao.Text = "Cydarel Monitor de Pedidos"
        Me.notificacao.Visible = True
        '
        'frm_monitor_pedidos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.nbcMenu)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_monitor_pedidos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cydarel Monitor de Pedidos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        CType(Me.nbcMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.txtErro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProcura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOpcao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPagamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvPagamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgGrupos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPagamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOperacaoBotacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOpcao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciProcura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciImprimir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLogoAtual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciVersao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnCancelarPedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciErro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciIconeNet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTotalPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnPronto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
