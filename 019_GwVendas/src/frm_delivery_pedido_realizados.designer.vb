Partial Class frm_delivery_pedido_realizados
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_delivery_pedido_realizados))
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan1 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TableColumnDefinition4 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition5 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition6 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition7 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition8 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition9 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition10 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition3 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition4 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition5 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan2 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan3 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan4 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan5 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan6 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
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
        Dim TileViewItemElement16 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement17 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement18 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement19 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement20 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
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
        Dim TimeRuler1 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim TimeRuler2 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim TimeRuler3 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Me.descrica = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tipo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.valor = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.numero_controle_delivery = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.nome_completo_cliente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.total_com_servico = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.telefone_completo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.servico = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.datahora_pedido = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.previsao_entrega = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.delivery_expedido = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.delivery_nome_entregador = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.nome_atendente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.endereco_completo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.delivery_data_saida_texto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.numero_pedido = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.baixa = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.codigo_cliente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.cpf_cnpj = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.setor_lancamento = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBaseTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.pcCriterio = New System.Windows.Forms.Panel()
        Me.txtCriterio = New DevExpress.XtraEditors.TextEdit()
        Me.pcLegenda = New System.Windows.Forms.Panel()
        Me.lblAtrasados = New DevExpress.XtraEditors.LabelControl()
        Me.lblTransito = New DevExpress.XtraEditors.LabelControl()
        Me.lblLimite = New DevExpress.XtraEditors.LabelControl()
        Me.lblPrevisao = New DevExpress.XtraEditors.LabelControl()
        Me.lblPedidos = New DevExpress.XtraEditors.LabelControl()
        Me.btnFechar = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.pcStatus = New System.Windows.Forms.Panel()
        Me.cboStatus = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.pcOrdenacao = New System.Windows.Forms.Panel()
        Me.cboOrdenacao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcgTitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciStatus = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciOrdenacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCriterio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseBotoes = New DevExpress.XtraLayout.LayoutControl()
        Me.btnConfirmar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNovo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBaixa = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExpedicao = New DevExpress.XtraEditors.SimpleButton()
        Me.lcgBotoes = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciExpedicao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnBaixa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNovo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciConfirmar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.btnAtualizarListaTodos = New DevExpress.XtraEditors.SimpleButton()
        Me.grdControlPedidosLyt2 = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPedidos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlPagamentos = New DevExpress.XtraGrid.GridControl()
        Me.tvPagamentos = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlPedidos = New DevExpress.XtraGrid.GridControl()
        Me.tvPedidos = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.delivery_data_chegada = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.delivery_tempo_entrega = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.btnProximo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAnterior = New DevExpress.XtraEditors.SimpleButton()
        Me.dtCalendario = New DevExpress.XtraScheduler.SchedulerControl()
        Me.ssDataCalendario = New DevExpress.XtraScheduler.SchedulerDataStorage(Me.components)
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.tabGeral = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.tabTodosPedidos = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGrdViewPedidos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTvPedidos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMes = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.tmrIniciaThread = New System.Windows.Forms.Timer(Me.components)
        Me.tmrMonitoraThread = New System.Windows.Forms.Timer(Me.components)
        Me.tmrAvisoLimte = New System.Windows.Forms.Timer(Me.components)
        Me.tmrAvisoAtrasadas = New System.Windows.Forms.Timer(Me.components)
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseTitulo.SuspendLayout()
        Me.pcCriterio.SuspendLayout()
        CType(Me.txtCriterio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcLegenda.SuspendLayout()
        Me.pcStatus.SuspendLayout()
        CType(Me.cboStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcOrdenacao.SuspendLayout()
        CType(Me.cboOrdenacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOrdenacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCriterio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseBotoes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseBotoes.SuspendLayout()
        CType(Me.lcgBotoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciExpedicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnBaixa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNovo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciConfirmar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlPedidosLyt2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPagamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvPagamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtCalendario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ssDataCalendario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabGeral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabTodosPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdViewPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTvPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'descrica
        '
        Me.descrica.FieldName = "descricao"
        Me.descrica.Name = "descrica"
        Me.descrica.Visible = True
        Me.descrica.VisibleIndex = 0
        '
        'tipo
        '
        Me.tipo.FieldName = "tipo"
        Me.tipo.Name = "tipo"
        Me.tipo.Visible = True
        Me.tipo.VisibleIndex = 1
        '
        'valor
        '
        Me.valor.DisplayFormat.FormatString = "{0:c2}"
        Me.valor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valor.FieldName = "valor"
        Me.valor.Name = "valor"
        Me.valor.Visible = True
        Me.valor.VisibleIndex = 2
        '
        'numero_controle_delivery
        '
        Me.numero_controle_delivery.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.numero_controle_delivery.FieldName = "numero_controle_delivery"
        Me.numero_controle_delivery.Name = "numero_controle_delivery"
        Me.numero_controle_delivery.Visible = True
        Me.numero_controle_delivery.VisibleIndex = 0
        '
        'nome_completo_cliente
        '
        Me.nome_completo_cliente.FieldName = "nome_completo_cliente"
        Me.nome_completo_cliente.Name = "nome_completo_cliente"
        Me.nome_completo_cliente.Visible = True
        Me.nome_completo_cliente.VisibleIndex = 1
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
        'telefone_completo
        '
        Me.telefone_completo.FieldName = "telefone_completo"
        Me.telefone_completo.Name = "telefone_completo"
        Me.telefone_completo.Visible = True
        Me.telefone_completo.VisibleIndex = 3
        '
        'servico
        '
        Me.servico.DisplayFormat.FormatString = "{0:c2}"
        Me.servico.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.servico.FieldName = "servico"
        Me.servico.Name = "servico"
        Me.servico.Visible = True
        Me.servico.VisibleIndex = 4
        '
        'datahora_pedido
        '
        Me.datahora_pedido.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.datahora_pedido.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.datahora_pedido.FieldName = "datahora_pedido"
        Me.datahora_pedido.Name = "datahora_pedido"
        Me.datahora_pedido.Visible = True
        Me.datahora_pedido.VisibleIndex = 5
        '
        'previsao_entrega
        '
        Me.previsao_entrega.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.previsao_entrega.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.previsao_entrega.FieldName = "previsao_entrega"
        Me.previsao_entrega.Name = "previsao_entrega"
        Me.previsao_entrega.Visible = True
        Me.previsao_entrega.VisibleIndex = 12
        '
        'delivery_expedido
        '
        Me.delivery_expedido.FieldName = "delivery_expedido_texto"
        Me.delivery_expedido.Name = "delivery_expedido"
        Me.delivery_expedido.Visible = True
        Me.delivery_expedido.VisibleIndex = 6
        '
        'delivery_nome_entregador
        '
        Me.delivery_nome_entregador.FieldName = "delivery_nome_entregador"
        Me.delivery_nome_entregador.Name = "delivery_nome_entregador"
        Me.delivery_nome_entregador.Visible = True
        Me.delivery_nome_entregador.VisibleIndex = 7
        '
        'nome_atendente
        '
        Me.nome_atendente.FieldName = "nome_atendente"
        Me.nome_atendente.Name = "nome_atendente"
        Me.nome_atendente.Visible = True
        Me.nome_atendente.VisibleIndex = 13
        '
        'endereco_completo
        '
        Me.endereco_completo.FieldName = "endereco_completo"
        Me.endereco_completo.Name = "endereco_completo"
        Me.endereco_completo.Visible = True
        Me.endereco_completo.VisibleIndex = 11
        '
        'delivery_data_saida_texto
        '
        Me.delivery_data_saida_texto.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.delivery_data_saida_texto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.delivery_data_saida_texto.FieldName = "delivery_data_saida_texto"
        Me.delivery_data_saida_texto.Name = "delivery_data_saida_texto"
        Me.delivery_data_saida_texto.Visible = True
        Me.delivery_data_saida_texto.VisibleIndex = 8
        '
        'numero_pedido
        '
        Me.numero_pedido.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.numero_pedido.FieldName = "numero_pedido"
        Me.numero_pedido.Name = "numero_pedido"
        Me.numero_pedido.Visible = True
        Me.numero_pedido.VisibleIndex = 14
        '
        'baixa
        '
        Me.baixa.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.baixa.FieldName = "baixa"
        Me.baixa.Name = "baixa"
        Me.baixa.Visible = True
        Me.baixa.VisibleIndex = 15
        '
        'codigo_cliente
        '
        Me.codigo_cliente.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.codigo_cliente.FieldName = "codigo_cliente"
        Me.codigo_cliente.Name = "codigo_cliente"
        Me.codigo_cliente.Visible = True
        Me.codigo_cliente.VisibleIndex = 16
        '
        'cpf_cnpj
        '
        Me.cpf_cnpj.FieldName = "cpf_cnpj"
        Me.cpf_cnpj.Name = "cpf_cnpj"
        Me.cpf_cnpj.Visible = True
        Me.cpf_cnpj.VisibleIndex = 17
        '
        'setor_lancamento
        '
        Me.setor_lancamento.FieldName = "setor_lancamento"
        Me.setor_lancamento.Name = "setor_lancamento"
        Me.setor_lancamento.Visible = True
        Me.setor_lancamento.VisibleIndex = 18
        '
        'lcBaseTitulo
        '
        Me.lcBaseTitulo.AllowCustomization = False
        Me.lcBaseTitulo.BackColor = System.Drawing.Color.White
        Me.lcBaseTitulo.Controls.Add(Me.pcCriterio)
        Me.lcBaseTitulo.Controls.Add(Me.pcLegenda)
        Me.lcBaseTitulo.Controls.Add(Me.btnFechar)
        Me.lcBaseTitulo.Controls.Add(Me.LabelControl1)
        Me.lcBaseTitulo.Controls.Add(Me.pcStatus)
        Me.lcBaseTitulo.Controls.Add(Me.pcOrdenacao)
        Me.lcBaseTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseTitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseTitulo.MaximumSize = New System.Drawing.Size(0, 130)
        Me.lcBaseTitulo.MinimumSize = New System.Drawing.Size(0, 134)
        Me.lcBaseTitulo.Name = "lcBaseTitulo"
        Me.lcBaseTitulo.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1093, 287, 650, 400))
        Me.lcBaseTitulo.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseTitulo.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseTitulo.Root = Me.lcgTitulo
        Me.lcBaseTitulo.Size = New System.Drawing.Size(1024, 134)
        Me.lcBaseTitulo.TabIndex = 0
        Me.lcBaseTitulo.Text = "LayoutControl1"
        '
        'pcCriterio
        '
        Me.pcCriterio.BackgroundImage = My.Resources.Resources.fundoTextBase202
        Me.pcCriterio.Controls.Add(Me.txtCriterio)
        Me.pcCriterio.Location = New System.Drawing.Point(194, 80)
        Me.pcCriterio.Name = "pcCriterio"
        Me.pcCriterio.Size = New System.Drawing.Size(426, 50)
        Me.pcCriterio.TabIndex = 7
        '
        'txtCriterio
        '
        Me.txtCriterio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCriterio.Location = New System.Drawing.Point(0, 0)
        Me.txtCriterio.MaximumSize = New System.Drawing.Size(0, 48)
        Me.txtCriterio.MinimumSize = New System.Drawing.Size(0, 48)
        Me.txtCriterio.Name = "txtCriterio"
        Me.txtCriterio.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtCriterio.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCriterio.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.txtCriterio.Properties.Appearance.Options.UseBackColor = True
        Me.txtCriterio.Properties.Appearance.Options.UseFont = True
        Me.txtCriterio.Properties.Appearance.Options.UseForeColor = True
        Me.txtCriterio.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCriterio.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCriterio.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txtCriterio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCriterio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCriterio.Properties.NullText = "Informe aqui o critério da pesquisa"
        Me.txtCriterio.Properties.NullValuePrompt = "Informe aqui o critério da pesquisa"
        Me.txtCriterio.Properties.NullValuePromptShowForEmptyValue = True
        Me.txtCriterio.Size = New System.Drawing.Size(426, 48)
        Me.txtCriterio.TabIndex = 0
        '
        'pcLegenda
        '
        Me.pcLegenda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pcLegenda.Controls.Add(Me.lblAtrasados)
        Me.pcLegenda.Controls.Add(Me.lblTransito)
        Me.pcLegenda.Controls.Add(Me.lblLimite)
        Me.pcLegenda.Controls.Add(Me.lblPrevisao)
        Me.pcLegenda.Controls.Add(Me.lblPedidos)
        Me.pcLegenda.Location = New System.Drawing.Point(268, 0)
        Me.pcLegenda.MaximumSize = New System.Drawing.Size(690, 80)
        Me.pcLegenda.MinimumSize = New System.Drawing.Size(690, 80)
        Me.pcLegenda.Name = "pcLegenda"
        Me.pcLegenda.Size = New System.Drawing.Size(690, 80)
        Me.pcLegenda.TabIndex = 6
        '
        'lblAtrasados
        '
        Me.lblAtrasados.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.lblAtrasados.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAtrasados.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblAtrasados.Appearance.Options.UseBackColor = True
        Me.lblAtrasados.Appearance.Options.UseFont = True
        Me.lblAtrasados.Appearance.Options.UseForeColor = True
        Me.lblAtrasados.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAtrasados.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblAtrasados.ImageOptions.Alignment = System.Drawing.ContentAlignment.BottomRight
        Me.lblAtrasados.ImageOptions.Image = My.Resources.Resources.motoBranca32x32
        Me.lblAtrasados.Location = New System.Drawing.Point(550, 15)
        Me.lblAtrasados.MaximumSize = New System.Drawing.Size(130, 50)
        Me.lblAtrasados.MinimumSize = New System.Drawing.Size(130, 50)
        Me.lblAtrasados.Name = "lblAtrasados"
        Me.lblAtrasados.Padding = New System.Windows.Forms.Padding(6)
        Me.lblAtrasados.Size = New System.Drawing.Size(130, 50)
        Me.lblAtrasados.TabIndex = 4
        Me.lblAtrasados.Text = "Atrasados" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0"
        '
        'lblTransito
        '
        Me.lblTransito.Appearance.BackColor = System.Drawing.Color.Green
        Me.lblTransito.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransito.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTransito.Appearance.Options.UseBackColor = True
        Me.lblTransito.Appearance.Options.UseFont = True
        Me.lblTransito.Appearance.Options.UseForeColor = True
        Me.lblTransito.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTransito.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTransito.ImageOptions.Alignment = System.Drawing.ContentAlignment.BottomRight
        Me.lblTransito.ImageOptions.Image = My.Resources.Resources.motoBranca32x32
        Me.lblTransito.Location = New System.Drawing.Point(414, 15)
        Me.lblTransito.MaximumSize = New System.Drawing.Size(130, 50)
        Me.lblTransito.MinimumSize = New System.Drawing.Size(130, 50)
        Me.lblTransito.Name = "lblTransito"
        Me.lblTransito.Padding = New System.Windows.Forms.Padding(6)
        Me.lblTransito.Size = New System.Drawing.Size(130, 50)
        Me.lblTransito.TabIndex = 3
        Me.lblTransito.Text = "Trânsito" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0"
        '
        'lblLimite
        '
        Me.lblLimite.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(144, Byte), Integer))
        Me.lblLimite.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimite.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblLimite.Appearance.Options.UseBackColor = True
        Me.lblLimite.Appearance.Options.UseFont = True
        Me.lblLimite.Appearance.Options.UseForeColor = True
        Me.lblLimite.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblLimite.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblLimite.ImageOptions.Alignment = System.Drawing.ContentAlignment.BottomRight
        Me.lblLimite.ImageOptions.Image = My.Resources.Resources.motoBranca32x32
        Me.lblLimite.Location = New System.Drawing.Point(278, 15)
        Me.lblLimite.MaximumSize = New System.Drawing.Size(130, 50)
        Me.lblLimite.MinimumSize = New System.Drawing.Size(130, 50)
        Me.lblLimite.Name = "lblLimite"
        Me.lblLimite.Padding = New System.Windows.Forms.Padding(6)
        Me.lblLimite.Size = New System.Drawing.Size(130, 50)
        Me.lblLimite.TabIndex = 2
        Me.lblLimite.Text = "Limite" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0"
        '
        'lblPrevisao
        '
        Me.lblPrevisao.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.lblPrevisao.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrevisao.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblPrevisao.Appearance.Options.UseBackColor = True
        Me.lblPrevisao.Appearance.Options.UseFont = True
        Me.lblPrevisao.Appearance.Options.UseForeColor = True
        Me.lblPrevisao.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblPrevisao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblPrevisao.ImageOptions.Alignment = System.Drawing.ContentAlignment.BottomRight
        Me.lblPrevisao.ImageOptions.Image = My.Resources.Resources.motoBranca32x32
        Me.lblPrevisao.Location = New System.Drawing.Point(142, 15)
        Me.lblPrevisao.MaximumSize = New System.Drawing.Size(130, 50)
        Me.lblPrevisao.MinimumSize = New System.Drawing.Size(130, 50)
        Me.lblPrevisao.Name = "lblPrevisao"
        Me.lblPrevisao.Padding = New System.Windows.Forms.Padding(6)
        Me.lblPrevisao.Size = New System.Drawing.Size(130, 50)
        Me.lblPrevisao.TabIndex = 1
        Me.lblPrevisao.Text = "Na Previsão" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0"
        '
        'lblPedidos
        '
        Me.lblPedidos.Appearance.BackColor = System.Drawing.Color.White
        Me.lblPedidos.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPedidos.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblPedidos.Appearance.Options.UseBackColor = True
        Me.lblPedidos.Appearance.Options.UseFont = True
        Me.lblPedidos.Appearance.Options.UseForeColor = True
        Me.lblPedidos.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblPedidos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblPedidos.ImageOptions.Alignment = System.Drawing.ContentAlignment.BottomRight
        Me.lblPedidos.ImageOptions.Image = My.Resources.Resources.motoBranca32x32
        Me.lblPedidos.Location = New System.Drawing.Point(6, 15)
        Me.lblPedidos.MaximumSize = New System.Drawing.Size(130, 50)
        Me.lblPedidos.MinimumSize = New System.Drawing.Size(130, 50)
        Me.lblPedidos.Name = "lblPedidos"
        Me.lblPedidos.Padding = New System.Windows.Forms.Padding(6)
        Me.lblPedidos.Size = New System.Drawing.Size(130, 50)
        Me.lblPedidos.TabIndex = 0
        Me.lblPedidos.Text = "Pedidos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0"
        '
        'btnFechar
        '
        Me.btnFechar.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFechar.Appearance.Options.UseFont = True
        Me.btnFechar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFechar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFechar.ImageOptions.Image = My.Resources.Resources.fecharForm40x40
        Me.btnFechar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnFechar.Location = New System.Drawing.Point(954, 0)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(70, 80)
        Me.btnFechar.TabIndex = 5
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Roboto", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl1.ImageOptions.Image = My.Resources.Resources.TituloDesconto
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(268, 80)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "  Pedidos"
        '
        'pcStatus
        '
        Me.pcStatus.BackgroundImage = CType(resources.GetObject("pcStatus.BackgroundImage"), System.Drawing.Image)
        Me.pcStatus.Controls.Add(Me.cboStatus)
        Me.pcStatus.Location = New System.Drawing.Point(0, 80)
        Me.pcStatus.Name = "pcStatus"
        Me.pcStatus.Size = New System.Drawing.Size(194, 50)
        Me.pcStatus.TabIndex = 4
        '
        'cboStatus
        '
        Me.cboStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboStatus.EditValue = "Pendente"
        Me.cboStatus.Location = New System.Drawing.Point(9, 7)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStatus.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.cboStatus.Properties.Appearance.Options.UseFont = True
        Me.cboStatus.Properties.Appearance.Options.UseForeColor = True
        Me.cboStatus.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.cboStatus.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboStatus.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboStatus.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboStatus.Size = New System.Drawing.Size(178, 34)
        Me.cboStatus.TabIndex = 0
        '
        'pcOrdenacao
        '
        Me.pcOrdenacao.BackgroundImage = CType(resources.GetObject("pcOrdenacao.BackgroundImage"), System.Drawing.Image)
        Me.pcOrdenacao.Controls.Add(Me.cboOrdenacao)
        Me.pcOrdenacao.Location = New System.Drawing.Point(620, 80)
        Me.pcOrdenacao.Name = "pcOrdenacao"
        Me.pcOrdenacao.Size = New System.Drawing.Size(404, 50)
        Me.pcOrdenacao.TabIndex = 6
        '
        'cboOrdenacao
        '
        Me.cboOrdenacao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboOrdenacao.EditValue = "Pela maior tempo"
        Me.cboOrdenacao.Location = New System.Drawing.Point(6, 7)
        Me.cboOrdenacao.Name = "cboOrdenacao"
        Me.cboOrdenacao.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOrdenacao.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.cboOrdenacao.Properties.Appearance.Options.UseFont = True
        Me.cboOrdenacao.Properties.Appearance.Options.UseForeColor = True
        Me.cboOrdenacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.cboOrdenacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboOrdenacao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboOrdenacao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOrdenacao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboOrdenacao.Size = New System.Drawing.Size(395, 34)
        Me.cboOrdenacao.TabIndex = 0
        '
        'lcgTitulo
        '
        Me.lcgTitulo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgTitulo.GroupBordersVisible = False
        Me.lcgTitulo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTitulo, Me.lciBtnFechar, Me.LayoutControlItem4, Me.lciStatus, Me.lciOrdenacao, Me.lciCriterio})
        Me.lcgTitulo.Name = "Root"
        Me.lcgTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgTitulo.Size = New System.Drawing.Size(1024, 134)
        '
        'lciTitulo
        '
        Me.lciTitulo.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTitulo.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciTitulo.AppearanceItemCaption.Options.UseFont = True
        Me.lciTitulo.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTitulo.Control = Me.LabelControl1
        Me.lciTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciTitulo.MinSize = New System.Drawing.Size(70, 17)
        Me.lciTitulo.Name = "lciTitulo"
        Me.lciTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciTitulo.Size = New System.Drawing.Size(268, 80)
        Me.lciTitulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTitulo.Text = "Pedidos"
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
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.BackColor = System.Drawing.Color.White
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseBackColor = True
        Me.LayoutControlItem4.Control = Me.pcLegenda
        Me.LayoutControlItem4.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.LayoutControlItem4.FillControlToClientArea = False
        Me.LayoutControlItem4.Location = New System.Drawing.Point(268, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 80)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(203, 80)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(686, 80)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'lciStatus
        '
        Me.lciStatus.Control = Me.pcStatus
        Me.lciStatus.Location = New System.Drawing.Point(0, 80)
        Me.lciStatus.MaxSize = New System.Drawing.Size(194, 50)
        Me.lciStatus.MinSize = New System.Drawing.Size(194, 50)
        Me.lciStatus.Name = "lciStatus"
        Me.lciStatus.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciStatus.Size = New System.Drawing.Size(194, 54)
        Me.lciStatus.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciStatus.TextSize = New System.Drawing.Size(0, 0)
        Me.lciStatus.TextVisible = False
        '
        'lciOrdenacao
        '
        Me.lciOrdenacao.Control = Me.pcOrdenacao
        Me.lciOrdenacao.Location = New System.Drawing.Point(620, 80)
        Me.lciOrdenacao.MaxSize = New System.Drawing.Size(404, 50)
        Me.lciOrdenacao.MinSize = New System.Drawing.Size(404, 50)
        Me.lciOrdenacao.Name = "lciOrdenacao"
        Me.lciOrdenacao.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciOrdenacao.Size = New System.Drawing.Size(404, 54)
        Me.lciOrdenacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOrdenacao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciOrdenacao.TextVisible = False
        '
        'lciCriterio
        '
        Me.lciCriterio.Control = Me.pcCriterio
        Me.lciCriterio.Location = New System.Drawing.Point(194, 80)
        Me.lciCriterio.MaxSize = New System.Drawing.Size(0, 50)
        Me.lciCriterio.MinSize = New System.Drawing.Size(203, 50)
        Me.lciCriterio.Name = "lciCriterio"
        Me.lciCriterio.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciCriterio.Size = New System.Drawing.Size(426, 54)
        Me.lciCriterio.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCriterio.TextSize = New System.Drawing.Size(0, 0)
        Me.lciCriterio.TextVisible = False
        '
        'lcBaseBotoes
        '
        Me.lcBaseBotoes.AllowCustomization = False
        Me.lcBaseBotoes.Controls.Add(Me.btnConfirmar)
        Me.lcBaseBotoes.Controls.Add(Me.btnNovo)
        Me.lcBaseBotoes.Controls.Add(Me.btnBaixa)
        Me.lcBaseBotoes.Controls.Add(Me.btnExpedicao)
        Me.lcBaseBotoes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseBotoes.Location = New System.Drawing.Point(0, 688)
        Me.lcBaseBotoes.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseBotoes.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseBotoes.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseBotoes.Name = "lcBaseBotoes"
        Me.lcBaseBotoes.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1071, 489, 650, 400))
        Me.lcBaseBotoes.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseBotoes.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseBotoes.Root = Me.lcgBotoes
        Me.lcBaseBotoes.Size = New System.Drawing.Size(1024, 80)
        Me.lcBaseBotoes.TabIndex = 1
        Me.lcBaseBotoes.Text = "LayoutControl1"
        '
        'btnConfirmar
        '
        Me.btnConfirmar.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfirmar.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnConfirmar.Appearance.Options.UseFont = True
        Me.btnConfirmar.Appearance.Options.UseForeColor = True
        Me.btnConfirmar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnConfirmar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfirmar.ImageOptions.Image = My.Resources.Resources.finalizaPadrao32x32
        Me.btnConfirmar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnConfirmar.Location = New System.Drawing.Point(492, 0)
        Me.btnConfirmar.Name = "btnConfirmar"
        Me.btnConfirmar.Size = New System.Drawing.Size(70, 80)
        Me.btnConfirmar.TabIndex = 7
        Me.btnConfirmar.Text = "Confirmar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        '
        'btnNovo
        '
        Me.btnNovo.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNovo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnNovo.Appearance.Options.UseFont = True
        Me.btnNovo.Appearance.Options.UseForeColor = True
        Me.btnNovo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnNovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNovo.ImageOptions.Image = My.Resources.Resources.novoPadrao32x32
        Me.btnNovo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnNovo.Location = New System.Drawing.Point(422, 0)
        Me.btnNovo.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.Size = New System.Drawing.Size(70, 80)
        Me.btnNovo.TabIndex = 6
        Me.btnNovo.Text = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        '
        'btnBaixa
        '
        Me.btnBaixa.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBaixa.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnBaixa.Appearance.Options.UseFont = True
        Me.btnBaixa.Appearance.Options.UseForeColor = True
        Me.btnBaixa.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnBaixa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBaixa.ImageOptions.Image = My.Resources.Resources.RecebimentoPadrao
        Me.btnBaixa.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnBaixa.Location = New System.Drawing.Point(632, 0)
        Me.btnBaixa.Margin = New System.Windows.Forms.Padding(0)
        Me.btnBaixa.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnBaixa.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnBaixa.Name = "btnBaixa"
        Me.btnBaixa.Size = New System.Drawing.Size(70, 80)
        Me.btnBaixa.TabIndex = 5
        Me.btnBaixa.Text = "Baixar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        '
        'btnExpedicao
        '
        Me.btnExpedicao.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExpedicao.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnExpedicao.Appearance.Options.UseFont = True
        Me.btnExpedicao.Appearance.Options.UseForeColor = True
        Me.btnExpedicao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnExpedicao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExpedicao.ImageOptions.Image = My.Resources.Resources.motoBranca32x32
        Me.btnExpedicao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnExpedicao.Location = New System.Drawing.Point(562, 0)
        Me.btnExpedicao.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExpedicao.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnExpedicao.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnExpedicao.Name = "btnExpedicao"
        Me.btnExpedicao.Size = New System.Drawing.Size(70, 80)
        Me.btnExpedicao.TabIndex = 4
        Me.btnExpedicao.Text = "Expedição" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F8)"
        '
        'lcgBotoes
        '
        Me.lcgBotoes.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcgBotoes.AppearanceGroup.Options.UseBackColor = True
        Me.lcgBotoes.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBotoes.GroupBordersVisible = False
        Me.lcgBotoes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciExpedicao, Me.lciBtnBaixa, Me.lciNovo, Me.lciConfirmar})
        Me.lcgBotoes.Name = "Root"
        Me.lcgBotoes.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgBotoes.Size = New System.Drawing.Size(1024, 80)
        Me.lcgBotoes.TextVisible = False
        '
        'lciExpedicao
        '
        Me.lciExpedicao.Control = Me.btnExpedicao
        Me.lciExpedicao.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.lciExpedicao.Location = New System.Drawing.Point(562, 0)
        Me.lciExpedicao.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciExpedicao.MinSize = New System.Drawing.Size(70, 80)
        Me.lciExpedicao.Name = "lciExpedicao"
        Me.lciExpedicao.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciExpedicao.Size = New System.Drawing.Size(70, 80)
        Me.lciExpedicao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciExpedicao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciExpedicao.TextVisible = False
        '
        'lciBtnBaixa
        '
        Me.lciBtnBaixa.Control = Me.btnBaixa
        Me.lciBtnBaixa.FillControlToClientArea = False
        Me.lciBtnBaixa.Location = New System.Drawing.Point(632, 0)
        Me.lciBtnBaixa.MinSize = New System.Drawing.Size(71, 80)
        Me.lciBtnBaixa.Name = "lciBtnBaixa"
        Me.lciBtnBaixa.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnBaixa.Size = New System.Drawing.Size(392, 80)
        Me.lciBtnBaixa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnBaixa.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnBaixa.TextVisible = False
        '
        'lciNovo
        '
        Me.lciNovo.Control = Me.btnNovo
        Me.lciNovo.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.lciNovo.FillControlToClientArea = False
        Me.lciNovo.Location = New System.Drawing.Point(0, 0)
        Me.lciNovo.MaxSize = New System.Drawing.Size(0, 80)
        Me.lciNovo.MinSize = New System.Drawing.Size(70, 80)
        Me.lciNovo.Name = "lciNovo"
        Me.lciNovo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciNovo.Size = New System.Drawing.Size(492, 80)
        Me.lciNovo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNovo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciNovo.TextVisible = False
        '
        'lciConfirmar
        '
        Me.lciConfirmar.Control = Me.btnConfirmar
        Me.lciConfirmar.Location = New System.Drawing.Point(492, 0)
        Me.lciConfirmar.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciConfirmar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciConfirmar.Name = "lciConfirmar"
        Me.lciConfirmar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciConfirmar.Size = New System.Drawing.Size(70, 80)
        Me.lciConfirmar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciConfirmar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciConfirmar.TextVisible = False
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.btnAtualizarListaTodos)
        Me.lcBase.Controls.Add(Me.grdControlPedidosLyt2)
        Me.lcBase.Controls.Add(Me.grdControlPagamentos)
        Me.lcBase.Controls.Add(Me.grdControlProdutos)
        Me.lcBase.Controls.Add(Me.grdControlPedidos)
        Me.lcBase.Controls.Add(Me.btnProximo)
        Me.lcBase.Controls.Add(Me.btnAnterior)
        Me.lcBase.Controls.Add(Me.dtCalendario)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 134)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(433, 283, 650, 400))
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1024, 554)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'btnAtualizarListaTodos
        '
        Me.btnAtualizarListaTodos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAtualizarListaTodos.ImageOptions.Image = CType(resources.GetObject("btnAtualizarListaTodos.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAtualizarListaTodos.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnAtualizarListaTodos.Location = New System.Drawing.Point(954, 65)
        Me.btnAtualizarListaTodos.Name = "btnAtualizarListaTodos"
        Me.btnAtualizarListaTodos.Size = New System.Drawing.Size(46, 46)
        Me.btnAtualizarListaTodos.TabIndex = 14
        Me.btnAtualizarListaTodos.ToolTip = "Atualizar (F12)"
        '
        'grdControlPedidosLyt2
        '
        Me.grdControlPedidosLyt2.Location = New System.Drawing.Point(24, 115)
        Me.grdControlPedidosLyt2.MainView = Me.grdViewPedidos
        Me.grdControlPedidosLyt2.Name = "grdControlPedidosLyt2"
        Me.grdControlPedidosLyt2.Size = New System.Drawing.Size(976, 415)
        Me.grdControlPedidosLyt2.TabIndex = 13
        Me.grdControlPedidosLyt2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPedidos})
        '
        'grdViewPedidos
        '
        Me.grdViewPedidos.GridControl = Me.grdControlPedidosLyt2
        Me.grdViewPedidos.Name = "grdViewPedidos"
        '
        'grdControlPagamentos
        '
        Me.grdControlPagamentos.Location = New System.Drawing.Point(598, 368)
        Me.grdControlPagamentos.MainView = Me.tvPagamentos
        Me.grdControlPagamentos.Name = "grdControlPagamentos"
        Me.grdControlPagamentos.Size = New System.Drawing.Size(402, 162)
        Me.grdControlPagamentos.TabIndex = 9
        Me.grdControlPagamentos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvPagamentos})
        '
        'tvPagamentos
        '
        Me.tvPagamentos.Appearance.EmptySpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tvPagamentos.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tvPagamentos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.descrica, Me.tipo, Me.valor})
        Me.tvPagamentos.GridControl = Me.grdControlPagamentos
        Me.tvPagamentos.Name = "tvPagamentos"
        Me.tvPagamentos.OptionsTiles.IndentBetweenGroups = 0
        Me.tvPagamentos.OptionsTiles.IndentBetweenItems = 0
        Me.tvPagamentos.OptionsTiles.ItemSize = New System.Drawing.Size(526, 60)
        Me.tvPagamentos.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.tvPagamentos.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvPagamentos.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        TableColumnDefinition1.Length.Value = 9.0R
        TableColumnDefinition2.Length.Value = 290.0R
        TableColumnDefinition3.Length.Value = 203.0R
        Me.tvPagamentos.TileColumns.Add(TableColumnDefinition1)
        Me.tvPagamentos.TileColumns.Add(TableColumnDefinition2)
        Me.tvPagamentos.TileColumns.Add(TableColumnDefinition3)
        TableRowDefinition1.Length.Value = 18.0R
        TableRowDefinition2.Length.Value = 24.0R
        Me.tvPagamentos.TileRows.Add(TableRowDefinition1)
        Me.tvPagamentos.TileRows.Add(TableRowDefinition2)
        TableSpan1.RowSpan = 2
        Me.tvPagamentos.TileSpans.Add(TableSpan1)
        TileViewItemElement1.ImageOptions.Image = My.Resources.Resources.BarraAzul
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScale
        TileViewItemElement1.Text = "barra"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.TextVisible = False
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Column = Me.descrica
        TileViewItemElement2.ColumnIndex = 1
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement2.Text = "descrica"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement3.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement3.Appearance.Normal.Options.UseFont = True
        TileViewItemElement3.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement3.Column = Me.tipo
        TileViewItemElement3.ColumnIndex = 2
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement3.Text = "tipo"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement4.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement4.Appearance.Normal.Options.UseFont = True
        TileViewItemElement4.Column = Me.valor
        TileViewItemElement4.ColumnIndex = 2
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement4.RowIndex = 1
        TileViewItemElement4.Text = "valor"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        Me.tvPagamentos.TileTemplate.Add(TileViewItemElement1)
        Me.tvPagamentos.TileTemplate.Add(TileViewItemElement2)
        Me.tvPagamentos.TileTemplate.Add(TileViewItemElement3)
        Me.tvPagamentos.TileTemplate.Add(TileViewItemElement4)
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(24, 368)
        Me.grdControlProdutos.MainView = Me.grdViewProdutos
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(570, 162)
        Me.grdControlProdutos.TabIndex = 8
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutos})
        '
        'grdViewProdutos
        '
        Me.grdViewProdutos.GridControl = Me.grdControlProdutos
        Me.grdViewProdutos.Name = "grdViewProdutos"
        '
        'grdControlPedidos
        '
        Me.grdControlPedidos.Location = New System.Drawing.Point(24, 65)
        Me.grdControlPedidos.MainView = Me.tvPedidos
        Me.grdControlPedidos.Name = "grdControlPedidos"
        Me.grdControlPedidos.Size = New System.Drawing.Size(976, 299)
        Me.grdControlPedidos.TabIndex = 7
        Me.grdControlPedidos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvPedidos})
        '
        'tvPedidos
        '
        Me.tvPedidos.Appearance.EmptySpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tvPedidos.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tvPedidos.Appearance.ItemFocused.BackColor = System.Drawing.Color.Black
        Me.tvPedidos.Appearance.ItemFocused.ForeColor = System.Drawing.Color.White
        Me.tvPedidos.Appearance.ItemFocused.Options.UseBackColor = True
        Me.tvPedidos.Appearance.ItemFocused.Options.UseForeColor = True
        Me.tvPedidos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.numero_controle_delivery, Me.nome_completo_cliente, Me.total_com_servico, Me.telefone_completo, Me.servico, Me.datahora_pedido, Me.delivery_expedido, Me.delivery_nome_entregador, Me.delivery_data_saida_texto, Me.delivery_data_chegada, Me.delivery_tempo_entrega, Me.endereco_completo, Me.previsao_entrega, Me.nome_atendente, Me.numero_pedido, Me.baixa, Me.codigo_cliente, Me.cpf_cnpj, Me.setor_lancamento})
        Me.tvPedidos.GridControl = Me.grdControlPedidos
        Me.tvPedidos.Name = "tvPedidos"
        Me.tvPedidos.OptionsTiles.IndentBetweenGroups = 0
        Me.tvPedidos.OptionsTiles.IndentBetweenItems = 0
        Me.tvPedidos.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
        Me.tvPedidos.OptionsTiles.ItemSize = New System.Drawing.Size(764, 90)
        Me.tvPedidos.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.tvPedidos.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvPedidos.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        TableColumnDefinition4.Length.Value = 8.0R
        TableColumnDefinition5.Length.Value = 65.0R
        TableColumnDefinition6.Length.Value = 320.0R
        TableColumnDefinition7.Length.Value = 53.0R
        TableColumnDefinition8.Length.Value = 92.0R
        TableColumnDefinition9.Length.Value = 94.0R
        TableColumnDefinition10.Length.Value = 132.0R
        Me.tvPedidos.TileColumns.Add(TableColumnDefinition4)
        Me.tvPedidos.TileColumns.Add(TableColumnDefinition5)
        Me.tvPedidos.TileColumns.Add(TableColumnDefinition6)
        Me.tvPedidos.TileColumns.Add(TableColumnDefinition7)
        Me.tvPedidos.TileColumns.Add(TableColumnDefinition8)
        Me.tvPedidos.TileColumns.Add(TableColumnDefinition9)
        Me.tvPedidos.TileColumns.Add(TableColumnDefinition10)
        TableRowDefinition3.Length.Value = 32.0R
        TableRowDefinition4.Length.Value = 29.0R
        TableRowDefinition5.Length.Value = 29.0R
        Me.tvPedidos.TileRows.Add(TableRowDefinition3)
        Me.tvPedidos.TileRows.Add(TableRowDefinition4)
        Me.tvPedidos.TileRows.Add(TableRowDefinition5)
        TableSpan2.RowSpan = 3
        TableSpan3.ColumnIndex = 1
        TableSpan3.ColumnSpan = 2
        TableSpan3.RowIndex = 1
        TableSpan4.ColumnIndex = 4
        TableSpan4.ColumnSpan = 2
        TableSpan4.RowIndex = 1
        TableSpan5.ColumnIndex = 3
        TableSpan5.ColumnSpan = 2
        TableSpan6.ColumnIndex = 1
        TableSpan6.ColumnSpan = 4
        TableSpan6.RowIndex = 2
        Me.tvPedidos.TileSpans.Add(TableSpan2)
        Me.tvPedidos.TileSpans.Add(TableSpan3)
        Me.tvPedidos.TileSpans.Add(TableSpan4)
        Me.tvPedidos.TileSpans.Add(TableSpan5)
        Me.tvPedidos.TileSpans.Add(TableSpan6)
        TileViewItemElement5.ImageOptions.Image = My.Resources.Resources.BarraAzul
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement5.Text = "barra"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.TextVisible = False
        TileViewItemElement6.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement6.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement6.Appearance.Normal.Options.UseFont = True
        TileViewItemElement6.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement6.ColumnIndex = 1
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement6.Text = "Nº Ctrl"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement7.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement7.Appearance.Normal.Options.UseFont = True
        TileViewItemElement7.Column = Me.numero_controle_delivery
        TileViewItemElement7.ColumnIndex = 1
        TileViewItemElement7.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement7.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement7.Text = "numero_controle_delivery"
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement8.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement8.Appearance.Normal.Options.UseFont = True
        TileViewItemElement8.Column = Me.nome_completo_cliente
        TileViewItemElement8.ColumnIndex = 2
        TileViewItemElement8.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement8.Text = "nome_completo_cliente"
        TileViewItemElement8.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement9.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement9.Appearance.Normal.Options.UseFont = True
        TileViewItemElement9.Column = Me.total_com_servico
        TileViewItemElement9.ColumnIndex = 6
        TileViewItemElement9.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement9.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement9.Text = "total_com_servico"
        TileViewItemElement9.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileViewItemElement10.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement10.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement10.Appearance.Normal.Options.UseFont = True
        TileViewItemElement10.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement10.ColumnIndex = 6
        TileViewItemElement10.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement10.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement10.Text = "Total"
        TileViewItemElement10.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement11.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement11.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement11.Appearance.Normal.Options.UseFont = True
        TileViewItemElement11.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement11.Column = Me.telefone_completo
        TileViewItemElement11.ColumnIndex = 4
        TileViewItemElement11.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement11.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement11.Text = "telefone_completo"
        TileViewItemElement11.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileViewItemElement12.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement12.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement12.Appearance.Normal.Options.UseFont = True
        TileViewItemElement12.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement12.ColumnIndex = 4
        TileViewItemElement12.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement12.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement12.Text = "Telefone"
        TileViewItemElement12.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileViewItemElement13.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement13.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement13.Appearance.Normal.Options.UseFont = True
        TileViewItemElement13.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement13.Column = Me.servico
        TileViewItemElement13.ColumnIndex = 5
        TileViewItemElement13.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement13.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement13.Text = "servico"
        TileViewItemElement13.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileViewItemElement14.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement14.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement14.Appearance.Normal.Options.UseFont = True
        TileViewItemElement14.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement14.ColumnIndex = 5
        TileViewItemElement14.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement14.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement14.Text = "Taxa"
        TileViewItemElement14.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement15.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement15.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement15.Appearance.Normal.Options.UseFont = True
        TileViewItemElement15.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement15.Column = Me.datahora_pedido
        TileViewItemElement15.ColumnIndex = 1
        TileViewItemElement15.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement15.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement15.RowIndex = 1
        TileViewItemElement15.Text = "datahora_pedido"
        TileViewItemElement15.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement16.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement16.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement16.Appearance.Normal.Options.UseFont = True
        TileViewItemElement16.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement16.Column = Me.previsao_entrega
        TileViewItemElement16.ColumnIndex = 1
        TileViewItemElement16.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement16.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement16.RowIndex = 1
        TileViewItemElement16.Text = "previsao_entrega"
        TileViewItemElement16.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileViewItemElement17.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement17.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement17.Appearance.Normal.Options.UseFont = True
        TileViewItemElement17.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement17.ColumnIndex = 1
        TileViewItemElement17.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement17.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement17.RowIndex = 1
        TileViewItemElement17.Text = "Data Pedido"
        TileViewItemElement17.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement18.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement18.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement18.Appearance.Normal.Options.UseFont = True
        TileViewItemElement18.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement18.ColumnIndex = 2
        TileViewItemElement18.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement18.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement18.RowIndex = 1
        TileViewItemElement18.Text = "Previsão"
        TileViewItemElement18.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileViewItemElement19.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement19.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement19.Appearance.Normal.Options.UseFont = True
        TileViewItemElement19.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement19.ColumnIndex = 2
        TileViewItemElement19.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement19.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement19.RowIndex = 1
        TileViewItemElement19.Text = "Saída"
        TileViewItemElement19.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement20.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement20.Appearance.Normal.Options.UseFont = True
        TileViewItemElement20.Column = Me.delivery_expedido
        TileViewItemElement20.ColumnIndex = 3
        TileViewItemElement20.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement20.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement20.RowIndex = 1
        TileViewItemElement20.Text = "delivery_expedido"
        TileViewItemElement20.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileViewItemElement21.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement21.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement21.Appearance.Normal.Options.UseFont = True
        TileViewItemElement21.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement21.ColumnIndex = 3
        TileViewItemElement21.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement21.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement21.RowIndex = 1
        TileViewItemElement21.Text = "Expedido?"
        TileViewItemElement21.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileViewItemElement22.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement22.Appearance.Normal.Options.UseFont = True
        TileViewItemElement22.Column = Me.delivery_nome_entregador
        TileViewItemElement22.ColumnIndex = 5
        TileViewItemElement22.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement22.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement22.RowIndex = 1
        TileViewItemElement22.Text = "delivery_nome_entregador"
        TileViewItemElement22.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileViewItemElement23.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement23.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement23.Appearance.Normal.Options.UseFont = True
        TileViewItemElement23.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement23.ColumnIndex = 5
        TileViewItemElement23.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement23.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement23.RowIndex = 1
        TileViewItemElement23.Text = "Entregador"
        TileViewItemElement23.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileViewItemElement24.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement24.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement24.Appearance.Normal.Options.UseFont = True
        TileViewItemElement24.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement24.Column = Me.nome_atendente
        TileViewItemElement24.ColumnIndex = 6
        TileViewItemElement24.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement24.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement24.RowIndex = 1
        TileViewItemElement24.Text = "nome_atendente"
        TileViewItemElement24.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileViewItemElement25.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement25.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement25.Appearance.Normal.Options.UseFont = True
        TileViewItemElement25.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement25.ColumnIndex = 6
        TileViewItemElement25.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement25.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement25.RowIndex = 1
        TileViewItemElement25.Text = "Atendente"
        TileViewItemElement25.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileViewItemElement26.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement26.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement26.Appearance.Normal.Options.UseFont = True
        TileViewItemElement26.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement26.Column = Me.endereco_completo
        TileViewItemElement26.ColumnIndex = 1
        TileViewItemElement26.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement26.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement26.RowIndex = 2
        TileViewItemElement26.Text = "endereco_completo"
        TileViewItemElement26.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement27.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement27.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement27.Appearance.Normal.Options.UseFont = True
        TileViewItemElement27.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement27.ColumnIndex = 1
        TileViewItemElement27.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement27.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement27.RowIndex = 2
        TileViewItemElement27.Text = "Endereço"
        TileViewItemElement27.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement28.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement28.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement28.Appearance.Normal.Options.UseFont = True
        TileViewItemElement28.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement28.Column = Me.delivery_data_saida_texto
        TileViewItemElement28.ColumnIndex = 1
        TileViewItemElement28.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement28.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement28.RowIndex = 1
        TileViewItemElement28.Text = "delivery_data_saida_texto"
        TileViewItemElement28.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileViewItemElement29.Column = Me.numero_pedido
        TileViewItemElement29.ColumnIndex = 1
        TileViewItemElement29.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement29.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement29.RowIndex = 2
        TileViewItemElement29.Text = "numero_pedido"
        TileViewItemElement29.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileViewItemElement29.TextVisible = False
        TileViewItemElement30.Column = Me.baixa
        TileViewItemElement30.ColumnIndex = 1
        TileViewItemElement30.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement30.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement30.RowIndex = 2
        TileViewItemElement30.Text = "baixa"
        TileViewItemElement30.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement30.TextVisible = False
        TileViewItemElement31.Column = Me.codigo_cliente
        TileViewItemElement31.ColumnIndex = 1
        TileViewItemElement31.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement31.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement31.RowIndex = 2
        TileViewItemElement31.Text = "codigo_cliente"
        TileViewItemElement31.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement31.TextVisible = False
        TileViewItemElement32.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement32.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement32.Appearance.Normal.Options.UseFont = True
        TileViewItemElement32.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement32.Column = Me.cpf_cnpj
        TileViewItemElement32.ColumnIndex = 6
        TileViewItemElement32.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement32.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement32.RowIndex = 2
        TileViewItemElement32.Text = "cpf_cnpj"
        TileViewItemElement32.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileViewItemElement33.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement33.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement33.Appearance.Normal.Options.UseFont = True
        TileViewItemElement33.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement33.ColumnIndex = 6
        TileViewItemElement33.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement33.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement33.RowIndex = 2
        TileViewItemElement33.Text = "Cpf/Cnpj"
        TileViewItemElement33.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileViewItemElement34.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement34.Appearance.Normal.Options.UseFont = True
        TileViewItemElement34.Column = Me.setor_lancamento
        TileViewItemElement34.ColumnIndex = 5
        TileViewItemElement34.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement34.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement34.RowIndex = 2
        TileViewItemElement34.Text = "setor_lancamento"
        TileViewItemElement34.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement5)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement6)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement7)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement8)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement9)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement10)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement11)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement12)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement13)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement14)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement15)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement16)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement17)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement18)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement19)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement20)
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
        '
        'delivery_data_chegada
        '
        Me.delivery_data_chegada.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.delivery_data_chegada.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.delivery_data_chegada.FieldName = "delivery_data_chegada_texto"
        Me.delivery_data_chegada.Name = "delivery_data_chegada"
        Me.delivery_data_chegada.Visible = True
        Me.delivery_data_chegada.VisibleIndex = 9
        '
        'delivery_tempo_entrega
        '
        Me.delivery_tempo_entrega.FieldName = "delivery_tempo_entrega"
        Me.delivery_tempo_entrega.Name = "delivery_tempo_entrega"
        Me.delivery_tempo_entrega.Visible = True
        Me.delivery_tempo_entrega.VisibleIndex = 10
        '
        'btnProximo
        '
        Me.btnProximo.ImageOptions.Image = CType(resources.GetObject("btnProximo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnProximo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnProximo.Location = New System.Drawing.Point(923, 65)
        Me.btnProximo.Name = "btnProximo"
        Me.btnProximo.Size = New System.Drawing.Size(77, 40)
        Me.btnProximo.TabIndex = 12
        '
        'btnAnterior
        '
        Me.btnAnterior.ImageOptions.Image = CType(resources.GetObject("btnAnterior.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAnterior.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnAnterior.Location = New System.Drawing.Point(24, 65)
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.Size = New System.Drawing.Size(77, 40)
        Me.btnAnterior.TabIndex = 11
        '
        'dtCalendario
        '
        Me.dtCalendario.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Month
        Me.dtCalendario.DataStorage = Me.ssDataCalendario
        Me.dtCalendario.DateNavigationBar.Visible = False
        Me.dtCalendario.Location = New System.Drawing.Point(24, 109)
        Me.dtCalendario.Name = "dtCalendario"
        Me.dtCalendario.OptionsCustomization.AllowAppointmentCreate = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.dtCalendario.OptionsCustomization.AllowAppointmentDelete = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.dtCalendario.OptionsCustomization.AllowAppointmentDrag = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.dtCalendario.OptionsCustomization.AllowAppointmentDragBetweenResources = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.dtCalendario.OptionsCustomization.AllowAppointmentEdit = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.dtCalendario.OptionsCustomization.AllowAppointmentMultiSelect = False
        Me.dtCalendario.Size = New System.Drawing.Size(976, 421)
        Me.dtCalendario.Start = New Date(2023, 2, 19, 0, 0, 0, 0)
        Me.dtCalendario.TabIndex = 10
        Me.dtCalendario.Text = "SchedulerControl1"
        Me.dtCalendario.Views.DayView.TimeRulers.Add(TimeRuler1)
        Me.dtCalendario.Views.FullWeekView.Enabled = True
        Me.dtCalendario.Views.FullWeekView.TimeRulers.Add(TimeRuler2)
        Me.dtCalendario.Views.WeekView.Enabled = False
        Me.dtCalendario.Views.WorkWeekView.TimeRulers.Add(TimeRuler3)
        '
        'ssDataCalendario
        '
        Me.ssDataCalendario.AppointmentDependencies.AutoReload = False
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabGeral})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(1024, 554)
        Me.lcgBase.TextVisible = False
        '
        'tabGeral
        '
        Me.tabGeral.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabGeral.AppearanceGroup.Options.UseFont = True
        Me.tabGeral.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabGeral.AppearanceTabPage.Header.Options.UseFont = True
        Me.tabGeral.Location = New System.Drawing.Point(0, 0)
        Me.tabGeral.Name = "tabGeral"
        Me.tabGeral.SelectedTabPage = Me.LayoutControlGroup1
        Me.tabGeral.SelectedTabPageIndex = 0
        Me.tabGeral.Size = New System.Drawing.Size(1004, 534)
        Me.tabGeral.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.LayoutControlGroup2, Me.tabTodosPedidos})
        Me.tabGeral.Text = "Pedidos"
        '
        'tabTodosPedidos
        '
        Me.tabTodosPedidos.CaptionImageOptions.Image = CType(resources.GetObject("tabTodosPedidos.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.tabTodosPedidos.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGrdViewPedidos, Me.LayoutControlItem1, Me.EmptySpaceItem1})
        Me.tabTodosPedidos.Location = New System.Drawing.Point(0, 0)
        Me.tabTodosPedidos.Name = "tabTodosPedidos"
        Me.tabTodosPedidos.Size = New System.Drawing.Size(980, 469)
        Me.tabTodosPedidos.Text = "Todos"
        '
        'lciGrdViewPedidos
        '
        Me.lciGrdViewPedidos.Control = Me.grdControlPedidosLyt2
        Me.lciGrdViewPedidos.Location = New System.Drawing.Point(0, 50)
        Me.lciGrdViewPedidos.Name = "lciGrdViewPedidos"
        Me.lciGrdViewPedidos.Size = New System.Drawing.Size(980, 419)
        Me.lciGrdViewPedidos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrdViewPedidos.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnAtualizarListaTodos
        Me.LayoutControlItem1.Location = New System.Drawing.Point(930, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(50, 50)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(50, 50)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(50, 50)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(930, 50)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CaptionImageOptions.Image = My.Resources.Resources.motoBranca32x32
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTvPedidos, Me.LayoutControlItem2, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(980, 469)
        Me.LayoutControlGroup1.Text = "Pedidos"
        '
        'lciTvPedidos
        '
        Me.lciTvPedidos.Control = Me.grdControlPedidos
        Me.lciTvPedidos.Location = New System.Drawing.Point(0, 0)
        Me.lciTvPedidos.MinSize = New System.Drawing.Size(104, 24)
        Me.lciTvPedidos.Name = "lciTvPedidos"
        Me.lciTvPedidos.Size = New System.Drawing.Size(980, 303)
        Me.lciTvPedidos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTvPedidos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTvPedidos.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.grdControlProdutos
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 303)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 166)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(104, 166)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(574, 166)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.grdControlPagamentos
        Me.LayoutControlItem3.Location = New System.Drawing.Point(574, 303)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(406, 166)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.lciMes})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(980, 469)
        Me.LayoutControlGroup2.Text = "Calendário"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.dtCalendario
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 44)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(203, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(980, 425)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnAnterior
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(81, 44)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(81, 44)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnProximo
        Me.LayoutControlItem7.Location = New System.Drawing.Point(899, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(81, 44)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(81, 44)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'lciMes
        '
        Me.lciMes.AllowHotTrack = False
        Me.lciMes.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciMes.AppearanceItemCaption.Options.UseFont = True
        Me.lciMes.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lciMes.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lciMes.Location = New System.Drawing.Point(81, 0)
        Me.lciMes.Name = "lciMes"
        Me.lciMes.Size = New System.Drawing.Size(818, 44)
        Me.lciMes.Text = "frrewr"
        Me.lciMes.TextSize = New System.Drawing.Size(0, 0)
        Me.lciMes.TextVisible = True
        '
        'tmrIniciaThread
        '
        Me.tmrIniciaThread.Interval = 10000
        '
        'tmrAvisoLimte
        '
        Me.tmrAvisoLimte.Interval = 1000
        '
        'tmrAvisoAtrasadas
        '
        Me.tmrAvisoAtrasadas.Interval = 1000
        '
        'frm_delivery_pedido_realizados
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseBotoes)
        Me.Controls.Add(Me.lcBaseTitulo)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_delivery_pedido_realizados"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pedidos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseTitulo.ResumeLayout(False)
        Me.pcCriterio.ResumeLayout(False)
        CType(Me.txtCriterio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcLegenda.ResumeLayout(False)
        Me.pcStatus.ResumeLayout(False)
        CType(Me.cboStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcOrdenacao.ResumeLayout(False)
        CType(Me.cboOrdenacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOrdenacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCriterio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseBotoes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseBotoes.ResumeLayout(False)
        CType(Me.lcgBotoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciExpedicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnBaixa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNovo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciConfirmar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlPedidosLyt2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPagamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvPagamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtCalendario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ssDataCalendario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabGeral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabTodosPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdViewPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTvPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
