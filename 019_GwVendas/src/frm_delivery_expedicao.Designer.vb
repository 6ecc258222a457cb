<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_delivery_expedicao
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
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition4 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition5 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition6 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition3 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan1 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan2 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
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
        Dim TileViewItemElement16 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement17 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement18 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement19 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement20 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement21 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement22 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement23 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement24 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.nomeOperador = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.codigoOperador = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.nome_completo_cliente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.telefone = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.total_com_servico = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.numero_controle_delivery = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.datahora_pedido = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.nome_operador = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.codigo_cliente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.numero_pedido = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.delivery_expedido_texto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.delivery_data_saida_texto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.setor_lancamento = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.integracao_guid = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.numero_caixa = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBaseTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lcgBaseTitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlEntregador = New DevExpress.XtraGrid.GridControl()
        Me.tvEntregador = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.sobrenomeOperador = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.grdControlPedido = New DevExpress.XtraGrid.GridControl()
        Me.tvPedido = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.cpf_cnpj = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.delivery_nome_entregador = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.pcProcura = New System.Windows.Forms.Panel()
        Me.txtProcura = New DevExpress.XtraEditors.TextEdit()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciProcura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnEtiqueta = New GwContoles.GwBotoesRodape()
        Me.btnBaixar = New GwBotaoMenuPreto()
        Me.btnExpedicao = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNovo = New DevExpress.XtraEditors.SimpleButton()
        Me.lcgRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnNovo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnExpedicao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBaixar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciEtiqueta = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseTitulo.SuspendLayout()
        CType(Me.lcgBaseTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlEntregador, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvEntregador, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPedido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvPedido, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcProcura.SuspendLayout()
        CType(Me.txtProcura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciProcura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnExpedicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBaixar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEtiqueta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'nomeOperador
        '
        Me.nomeOperador.FieldName = "nome"
        Me.nomeOperador.Name = "nomeOperador"
        Me.nomeOperador.Visible = True
        Me.nomeOperador.VisibleIndex = 1
        '
        'codigoOperador
        '
        Me.codigoOperador.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.codigoOperador.FieldName = "codigo"
        Me.codigoOperador.Name = "codigoOperador"
        Me.codigoOperador.Visible = True
        Me.codigoOperador.VisibleIndex = 0
        '
        'nome_completo_cliente
        '
        Me.nome_completo_cliente.FieldName = "nome_completo_cliente"
        Me.nome_completo_cliente.Name = "nome_completo_cliente"
        Me.nome_completo_cliente.Visible = True
        Me.nome_completo_cliente.VisibleIndex = 5
        '
        'telefone
        '
        Me.telefone.FieldName = "telefone"
        Me.telefone.Name = "telefone"
        Me.telefone.Visible = True
        Me.telefone.VisibleIndex = 6
        '
        'total_com_servico
        '
        Me.total_com_servico.DisplayFormat.FormatString = "{0:c2}"
        Me.total_com_servico.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.total_com_servico.FieldName = "total_com_servico"
        Me.total_com_servico.Name = "total_com_servico"
        Me.total_com_servico.Visible = True
        Me.total_com_servico.VisibleIndex = 3
        '
        'numero_controle_delivery
        '
        Me.numero_controle_delivery.Caption = "Nº Ctrl"
        Me.numero_controle_delivery.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.numero_controle_delivery.FieldName = "numero_controle_delivery"
        Me.numero_controle_delivery.Name = "numero_controle_delivery"
        Me.numero_controle_delivery.Visible = True
        Me.numero_controle_delivery.VisibleIndex = 0
        '
        'datahora_pedido
        '
        Me.datahora_pedido.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.datahora_pedido.FieldName = "datahora_pedido"
        Me.datahora_pedido.Name = "datahora_pedido"
        Me.datahora_pedido.Visible = True
        Me.datahora_pedido.VisibleIndex = 11
        '
        'nome_operador
        '
        Me.nome_operador.Caption = "Operador"
        Me.nome_operador.FieldName = "nome_operador"
        Me.nome_operador.Name = "nome_operador"
        Me.nome_operador.Visible = True
        Me.nome_operador.VisibleIndex = 1
        '
        'codigo_cliente
        '
        Me.codigo_cliente.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.codigo_cliente.FieldName = "codigo_cliente"
        Me.codigo_cliente.Name = "codigo_cliente"
        Me.codigo_cliente.Visible = True
        Me.codigo_cliente.VisibleIndex = 4
        '
        'numero_pedido
        '
        Me.numero_pedido.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.numero_pedido.FieldName = "numero_pedido"
        Me.numero_pedido.Name = "numero_pedido"
        Me.numero_pedido.Visible = True
        Me.numero_pedido.VisibleIndex = 2
        '
        'delivery_expedido_texto
        '
        Me.delivery_expedido_texto.FieldName = "delivery_expedido_texto"
        Me.delivery_expedido_texto.Name = "delivery_expedido_texto"
        Me.delivery_expedido_texto.Visible = True
        Me.delivery_expedido_texto.VisibleIndex = 8
        '
        'delivery_data_saida_texto
        '
        Me.delivery_data_saida_texto.FieldName = "delivery_data_saida_texto"
        Me.delivery_data_saida_texto.Name = "delivery_data_saida_texto"
        Me.delivery_data_saida_texto.Visible = True
        Me.delivery_data_saida_texto.VisibleIndex = 10
        '
        'setor_lancamento
        '
        Me.setor_lancamento.FieldName = "setor_lancamento"
        Me.setor_lancamento.Name = "setor_lancamento"
        Me.setor_lancamento.Visible = True
        Me.setor_lancamento.VisibleIndex = 12
        '
        'integracao_guid
        '
        Me.integracao_guid.FieldName = "integracao_guid"
        Me.integracao_guid.Name = "integracao_guid"
        Me.integracao_guid.Visible = True
        Me.integracao_guid.VisibleIndex = 13
        '
        'numero_caixa
        '
        Me.numero_caixa.Caption = "numero_caixa"
        Me.numero_caixa.FieldName = "numero_caixa"
        Me.numero_caixa.Name = "numero_caixa"
        '
        'lcBaseTitulo
        '
        Me.lcBaseTitulo.AllowCustomization = False
        Me.lcBaseTitulo.Controls.Add(Me.btnFechar)
        Me.lcBaseTitulo.Controls.Add(Me.LabelControl1)
        Me.lcBaseTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseTitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseTitulo.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseTitulo.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseTitulo.Name = "lcBaseTitulo"
        Me.lcBaseTitulo.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1055, 0, 650, 400))
        Me.lcBaseTitulo.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseTitulo.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseTitulo.Root = Me.lcgBaseTitulo
        Me.lcBaseTitulo.Size = New System.Drawing.Size(1008, 80)
        Me.lcBaseTitulo.TabIndex = 0
        Me.lcBaseTitulo.Text = "LayoutControl1"
        '
        'btnFechar
        '
        Me.btnFechar.Appearance.BackColor = System.Drawing.Color.White
        Me.btnFechar.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFechar.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.btnFechar.Appearance.Options.UseBackColor = True
        Me.btnFechar.Appearance.Options.UseFont = True
        Me.btnFechar.Appearance.Options.UseForeColor = True
        Me.btnFechar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFechar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFechar.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.fecharForm40x40
        Me.btnFechar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnFechar.Location = New System.Drawing.Point(948, 0)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(60, 80)
        Me.btnFechar.TabIndex = 5
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Roboto", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl1.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.TituloDesconto
        Me.LabelControl1.Location = New System.Drawing.Point(-2, 0)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelControl1.MaximumSize = New System.Drawing.Size(0, 80)
        Me.LabelControl1.MinimumSize = New System.Drawing.Size(0, 80)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(950, 80)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "  Expedição"
        '
        'lcgBaseTitulo
        '
        Me.lcgBaseTitulo.BackgroundImageOptions.Visible = True
        Me.lcgBaseTitulo.BestFitWeight = 80
        Me.lcgBaseTitulo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBaseTitulo.GroupBordersVisible = False
        Me.lcgBaseTitulo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTitulo, Me.lciBtnFechar})
        Me.lcgBaseTitulo.Name = "Root"
        Me.lcgBaseTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(-2, 0, 0, 0)
        Me.lcgBaseTitulo.Size = New System.Drawing.Size(1008, 80)
        Me.lcgBaseTitulo.TextVisible = False
        '
        'lciTitulo
        '
        Me.lciTitulo.Control = Me.LabelControl1
        Me.lciTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciTitulo.MinSize = New System.Drawing.Size(66, 80)
        Me.lciTitulo.Name = "lciTitulo"
        Me.lciTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciTitulo.Size = New System.Drawing.Size(950, 80)
        Me.lciTitulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTitulo.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.Location = New System.Drawing.Point(950, 0)
        Me.lciBtnFechar.MaxSize = New System.Drawing.Size(60, 80)
        Me.lciBtnFechar.MinSize = New System.Drawing.Size(60, 80)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(60, 80)
        Me.lciBtnFechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.grdControlEntregador)
        Me.lcBase.Controls.Add(Me.grdControlPedido)
        Me.lcBase.Controls.Add(Me.pcProcura)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1055, 371, 650, 400))
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1008, 570)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl2"
        '
        'grdControlEntregador
        '
        Me.grdControlEntregador.Location = New System.Drawing.Point(708, 66)
        Me.grdControlEntregador.MainView = Me.tvEntregador
        Me.grdControlEntregador.Name = "grdControlEntregador"
        Me.grdControlEntregador.Size = New System.Drawing.Size(288, 492)
        Me.grdControlEntregador.TabIndex = 7
        Me.grdControlEntregador.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvEntregador})
        '
        'tvEntregador
        '
        Me.tvEntregador.Appearance.EmptySpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tvEntregador.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tvEntregador.Appearance.ItemFocused.BackColor = System.Drawing.Color.White
        Me.tvEntregador.Appearance.ItemFocused.Options.UseBackColor = True
        Me.tvEntregador.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.codigoOperador, Me.nomeOperador, Me.sobrenomeOperador})
        Me.tvEntregador.GridControl = Me.grdControlEntregador
        Me.tvEntregador.Name = "tvEntregador"
        Me.tvEntregador.OptionsTiles.IndentBetweenGroups = 0
        Me.tvEntregador.OptionsTiles.IndentBetweenItems = 0
        Me.tvEntregador.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
        Me.tvEntregador.OptionsTiles.ItemSize = New System.Drawing.Size(396, 50)
        Me.tvEntregador.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.tvEntregador.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvEntregador.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        TableColumnDefinition1.Length.Value = 9.0R
        TableColumnDefinition2.Length.Value = 387.0R
        Me.tvEntregador.TileColumns.Add(TableColumnDefinition1)
        Me.tvEntregador.TileColumns.Add(TableColumnDefinition2)
        Me.tvEntregador.TileRows.Add(TableRowDefinition1)
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.nomeOperador
        TileViewItemElement1.ColumnIndex = 1
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement1.Text = "nomeOperador"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement2.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.BarraAzul
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement2.Text = "barra"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.TextVisible = False
        TileViewItemElement3.Column = Me.codigoOperador
        TileViewItemElement3.ColumnIndex = 1
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement3.Text = "codigoOperador"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement3.TextVisible = False
        Me.tvEntregador.TileTemplate.Add(TileViewItemElement1)
        Me.tvEntregador.TileTemplate.Add(TileViewItemElement2)
        Me.tvEntregador.TileTemplate.Add(TileViewItemElement3)
        '
        'sobrenomeOperador
        '
        Me.sobrenomeOperador.FieldName = "sobrenome"
        Me.sobrenomeOperador.Name = "sobrenomeOperador"
        Me.sobrenomeOperador.Visible = True
        Me.sobrenomeOperador.VisibleIndex = 2
        '
        'grdControlPedido
        '
        Me.grdControlPedido.Location = New System.Drawing.Point(12, 66)
        Me.grdControlPedido.MainView = Me.tvPedido
        Me.grdControlPedido.Name = "grdControlPedido"
        Me.grdControlPedido.Size = New System.Drawing.Size(692, 492)
        Me.grdControlPedido.TabIndex = 6
        Me.grdControlPedido.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvPedido})
        '
        'tvPedido
        '
        Me.tvPedido.Appearance.EmptySpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tvPedido.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tvPedido.Appearance.ItemFocused.BackColor = System.Drawing.Color.White
        Me.tvPedido.Appearance.ItemFocused.Options.UseBackColor = True
        Me.tvPedido.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.numero_controle_delivery, Me.nome_operador, Me.numero_pedido, Me.total_com_servico, Me.codigo_cliente, Me.nome_completo_cliente, Me.telefone, Me.cpf_cnpj, Me.delivery_expedido_texto, Me.delivery_nome_entregador, Me.delivery_data_saida_texto, Me.datahora_pedido, Me.setor_lancamento, Me.integracao_guid, Me.numero_caixa})
        Me.tvPedido.GridControl = Me.grdControlPedido
        Me.tvPedido.Name = "tvPedido"
        Me.tvPedido.OptionsTiles.IndentBetweenGroups = 0
        Me.tvPedido.OptionsTiles.IndentBetweenItems = 0
        Me.tvPedido.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
        Me.tvPedido.OptionsTiles.ItemSize = New System.Drawing.Size(624, 89)
        Me.tvPedido.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.tvPedido.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvPedido.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        TableColumnDefinition3.Length.Value = 9.0R
        TableColumnDefinition4.Length.Value = 85.0R
        TableColumnDefinition5.Length.Value = 385.0R
        TableColumnDefinition6.Length.Value = 145.0R
        Me.tvPedido.TileColumns.Add(TableColumnDefinition3)
        Me.tvPedido.TileColumns.Add(TableColumnDefinition4)
        Me.tvPedido.TileColumns.Add(TableColumnDefinition5)
        Me.tvPedido.TileColumns.Add(TableColumnDefinition6)
        TableRowDefinition2.Length.Value = 45.0R
        TableRowDefinition3.Length.Value = 44.0R
        Me.tvPedido.TileRows.Add(TableRowDefinition2)
        Me.tvPedido.TileRows.Add(TableRowDefinition3)
        TableSpan1.RowSpan = 3
        TableSpan2.ColumnIndex = 1
        TableSpan2.ColumnSpan = 2
        TableSpan2.RowIndex = 1
        Me.tvPedido.TileSpans.Add(TableSpan1)
        Me.tvPedido.TileSpans.Add(TableSpan2)
        TileViewItemElement4.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.BarraAzul
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement4.StretchVertical = True
        TileViewItemElement4.Text = "barra"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.TextVisible = False
        TileViewItemElement5.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement5.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement5.Appearance.Normal.Options.UseFont = True
        TileViewItemElement5.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement5.ColumnIndex = 2
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement5.Text = "Nome"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement6.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement6.Appearance.Normal.Options.UseFont = True
        TileViewItemElement6.Column = Me.nome_completo_cliente
        TileViewItemElement6.ColumnIndex = 2
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement6.Text = "nome_completo_cliente"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement7.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement7.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement7.Appearance.Normal.Options.UseFont = True
        TileViewItemElement7.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement7.ColumnIndex = 3
        TileViewItemElement7.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement7.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement7.Text = "Telefone"
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement8.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement8.Appearance.Normal.Options.UseFont = True
        TileViewItemElement8.Column = Me.telefone
        TileViewItemElement8.ColumnIndex = 3
        TileViewItemElement8.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement8.Text = "telefone"
        TileViewItemElement8.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement9.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement9.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement9.Appearance.Normal.Options.UseFont = True
        TileViewItemElement9.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement9.ColumnIndex = 3
        TileViewItemElement9.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement9.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement9.RowIndex = 1
        TileViewItemElement9.Text = "Total"
        TileViewItemElement9.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement10.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement10.Appearance.Normal.Options.UseFont = True
        TileViewItemElement10.Column = Me.total_com_servico
        TileViewItemElement10.ColumnIndex = 3
        TileViewItemElement10.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement10.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement10.RowIndex = 1
        TileViewItemElement10.Text = "total_com_servico"
        TileViewItemElement10.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement11.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement11.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement11.Appearance.Normal.Options.UseFont = True
        TileViewItemElement11.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement11.ColumnIndex = 2
        TileViewItemElement11.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement11.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement11.RowIndex = 1
        TileViewItemElement11.Text = "Operador"
        TileViewItemElement11.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileViewItemElement12.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement12.Appearance.Normal.Options.UseFont = True
        TileViewItemElement12.Column = Me.numero_controle_delivery
        TileViewItemElement12.ColumnIndex = 1
        TileViewItemElement12.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement12.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement12.Text = "numero_controle_delivery"
        TileViewItemElement12.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement13.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement13.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement13.Appearance.Normal.Options.UseFont = True
        TileViewItemElement13.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement13.ColumnIndex = 1
        TileViewItemElement13.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement13.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement13.Text = "Nº Ctrl"
        TileViewItemElement13.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement14.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement14.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement14.Appearance.Normal.Options.UseFont = True
        TileViewItemElement14.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement14.ColumnIndex = 1
        TileViewItemElement14.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement14.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement14.RowIndex = 1
        TileViewItemElement14.Text = "Data Pedido"
        TileViewItemElement14.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement15.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement15.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement15.Appearance.Normal.Options.UseFont = True
        TileViewItemElement15.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement15.Column = Me.datahora_pedido
        TileViewItemElement15.ColumnIndex = 1
        TileViewItemElement15.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement15.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement15.RowIndex = 1
        TileViewItemElement15.Text = "datahora_pedido"
        TileViewItemElement15.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement16.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement16.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement16.Appearance.Normal.Options.UseFont = True
        TileViewItemElement16.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement16.Column = Me.nome_operador
        TileViewItemElement16.ColumnIndex = 1
        TileViewItemElement16.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement16.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement16.RowIndex = 1
        TileViewItemElement16.Text = "nome_operador"
        TileViewItemElement16.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement17.Column = Me.codigo_cliente
        TileViewItemElement17.ColumnIndex = 2
        TileViewItemElement17.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement17.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement17.Text = "codigo_cliente"
        TileViewItemElement17.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement17.TextVisible = False
        TileViewItemElement18.Column = Me.numero_pedido
        TileViewItemElement18.ColumnIndex = 2
        TileViewItemElement18.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement18.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement18.Text = "numero_pedido"
        TileViewItemElement18.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileViewItemElement18.TextVisible = False
        TileViewItemElement19.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement19.Appearance.Normal.Options.UseFont = True
        TileViewItemElement19.Column = Me.delivery_expedido_texto
        TileViewItemElement19.ColumnIndex = 1
        TileViewItemElement19.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement19.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement19.RowIndex = 1
        TileViewItemElement19.Text = "delivery_expedido_texto"
        TileViewItemElement19.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement20.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement20.Appearance.Normal.Options.UseFont = True
        TileViewItemElement20.Column = Me.delivery_data_saida_texto
        TileViewItemElement20.ColumnIndex = 1
        TileViewItemElement20.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement20.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement20.RowIndex = 1
        TileViewItemElement20.Text = "delivery_data_saida_texto"
        TileViewItemElement20.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileViewItemElement21.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement21.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement21.Appearance.Normal.Options.UseFont = True
        TileViewItemElement21.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement21.ColumnIndex = 2
        TileViewItemElement21.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement21.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement21.RowIndex = 1
        TileViewItemElement21.Text = "Expedido?"
        TileViewItemElement21.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement22.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement22.Appearance.Normal.Options.UseFont = True
        TileViewItemElement22.Column = Me.setor_lancamento
        TileViewItemElement22.ColumnIndex = 1
        TileViewItemElement22.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement22.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement22.RowIndex = 1
        TileViewItemElement22.Text = "setor_lancamento"
        TileViewItemElement22.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileViewItemElement23.Column = Me.integracao_guid
        TileViewItemElement23.ColumnIndex = 1
        TileViewItemElement23.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement23.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement23.RowIndex = 1
        TileViewItemElement23.Text = "integracao_guid"
        TileViewItemElement23.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement24.Column = Me.numero_caixa
        TileViewItemElement24.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement24.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement24.Text = "numero_caixa"
        TileViewItemElement24.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement24.TextVisible = False
        Me.tvPedido.TileTemplate.Add(TileViewItemElement4)
        Me.tvPedido.TileTemplate.Add(TileViewItemElement5)
        Me.tvPedido.TileTemplate.Add(TileViewItemElement6)
        Me.tvPedido.TileTemplate.Add(TileViewItemElement7)
        Me.tvPedido.TileTemplate.Add(TileViewItemElement8)
        Me.tvPedido.TileTemplate.Add(TileViewItemElement9)
        Me.tvPedido.TileTemplate.Add(TileViewItemElement10)
        Me.tvPedido.TileTemplate.Add(TileViewItemElement11)
        Me.tvPedido.TileTemplate.Add(TileViewItemElement12)
        Me.tvPedido.TileTemplate.Add(TileViewItemElement13)
        Me.tvPedido.TileTemplate.Add(TileViewItemElement14)
        Me.tvPedido.TileTemplate.Add(TileViewItemElement15)
        Me.tvPedido.TileTemplate.Add(TileViewItemElement16)
        Me.tvPedido.TileTemplate.Add(TileViewItemElement17)
        Me.tvPedido.TileTemplate.Add(TileViewItemElement18)
        Me.tvPedido.TileTemplate.Add(TileViewItemElement19)
        Me.tvPedido.TileTemplate.Add(TileViewItemElement20)
        Me.tvPedido.TileTemplate.Add(TileViewItemElement21)
        Me.tvPedido.TileTemplate.Add(TileViewItemElement22)
        Me.tvPedido.TileTemplate.Add(TileViewItemElement23)
        Me.tvPedido.TileTemplate.Add(TileViewItemElement24)
        '
        'cpf_cnpj
        '
        Me.cpf_cnpj.FieldName = "cpf_cnpj"
        Me.cpf_cnpj.Name = "cpf_cnpj"
        Me.cpf_cnpj.Visible = True
        Me.cpf_cnpj.VisibleIndex = 7
        '
        'delivery_nome_entregador
        '
        Me.delivery_nome_entregador.FieldName = "delivery_nome_entregador"
        Me.delivery_nome_entregador.Name = "delivery_nome_entregador"
        Me.delivery_nome_entregador.Visible = True
        Me.delivery_nome_entregador.VisibleIndex = 9
        '
        'pcProcura
        '
        Me.pcProcura.BackColor = System.Drawing.Color.White
        Me.pcProcura.BackgroundImage = Global.GwVendas.My.Resources.Resources.fundoTextBase202
        Me.pcProcura.Controls.Add(Me.txtProcura)
        Me.pcProcura.Location = New System.Drawing.Point(12, 12)
        Me.pcProcura.Name = "pcProcura"
        Me.pcProcura.Size = New System.Drawing.Size(984, 50)
        Me.pcProcura.TabIndex = 5
        '
        'txtProcura
        '
        Me.txtProcura.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtProcura.EditValue = ""
        Me.txtProcura.Location = New System.Drawing.Point(3, 9)
        Me.txtProcura.Name = "txtProcura"
        Me.txtProcura.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProcura.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtProcura.Properties.Appearance.Options.UseFont = True
        Me.txtProcura.Properties.Appearance.Options.UseForeColor = True
        Me.txtProcura.Properties.Appearance.Options.UseTextOptions = True
        Me.txtProcura.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtProcura.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtProcura.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtProcura.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtProcura.Properties.NullText = "Informe o critério da pesquisa aqui..."
        Me.txtProcura.Properties.NullValuePrompt = "Informe o critério da pesquisa aqui..."
        Me.txtProcura.Properties.NullValuePromptShowForEmptyValue = True
        Me.txtProcura.Size = New System.Drawing.Size(978, 34)
        Me.txtProcura.TabIndex = 4
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciProcura, Me.LayoutControlItem2, Me.LayoutControlItem3})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(1008, 570)
        Me.lcgBase.TextVisible = False
        '
        'lciProcura
        '
        Me.lciProcura.AppearanceItemCaption.BackColor = System.Drawing.Color.White
        Me.lciProcura.AppearanceItemCaption.Options.UseBackColor = True
        Me.lciProcura.Control = Me.pcProcura
        Me.lciProcura.Location = New System.Drawing.Point(0, 0)
        Me.lciProcura.MaxSize = New System.Drawing.Size(0, 54)
        Me.lciProcura.MinSize = New System.Drawing.Size(203, 54)
        Me.lciProcura.Name = "lciProcura"
        Me.lciProcura.Size = New System.Drawing.Size(988, 54)
        Me.lciProcura.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciProcura.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciProcura.TextSize = New System.Drawing.Size(0, 0)
        Me.lciProcura.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.grdControlPedido
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(696, 496)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.grdControlEntregador
        Me.LayoutControlItem3.Location = New System.Drawing.Point(696, 54)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(292, 496)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.Controls.Add(Me.btnEtiqueta)
        Me.lcBaseRodape.Controls.Add(Me.btnBaixar)
        Me.lcBaseRodape.Controls.Add(Me.btnExpedicao)
        Me.lcBaseRodape.Controls.Add(Me.btnNovo)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 650)
        Me.lcBaseRodape.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1055, 438, 650, 400))
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcgRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(1008, 80)
        Me.lcBaseRodape.TabIndex = 3
        Me.lcBaseRodape.Text = "LayoutControl1"
        '
        'btnEtiqueta
        '
        Me.btnEtiqueta.AllowFocus = False
        Me.btnEtiqueta.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnEtiqueta.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnEtiqueta.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnEtiqueta.Appearance.Options.UseBackColor = True
        Me.btnEtiqueta.Appearance.Options.UseFont = True
        Me.btnEtiqueta.Appearance.Options.UseForeColor = True
        Me.btnEtiqueta.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnEtiqueta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEtiqueta.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ReimprimirFechamentoPadrao32x32
        Me.btnEtiqueta.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnEtiqueta.ImageOptions.ImageToTextIndent = 7
        Me.btnEtiqueta.Location = New System.Drawing.Point(526, 0)
        Me.btnEtiqueta.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnEtiqueta.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnEtiqueta.Name = "btnEtiqueta"
        Me.btnEtiqueta.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnEtiqueta.Size = New System.Drawing.Size(70, 80)
        Me.btnEtiqueta.TabIndex = 7
        Me.btnEtiqueta.Text = "Etiqueta"
        '
        'btnBaixar
        '
        Me.btnBaixar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBaixar.Location = New System.Drawing.Point(596, 0)
        Me.btnBaixar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnBaixar.Name = "btnBaixar"
        Me.btnBaixar.Size = New System.Drawing.Size(70, 80)
        Me.btnBaixar.TabIndex = 6
        '
        'btnExpedicao
        '
        Me.btnExpedicao.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExpedicao.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnExpedicao.Appearance.Options.UseFont = True
        Me.btnExpedicao.Appearance.Options.UseForeColor = True
        Me.btnExpedicao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnExpedicao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExpedicao.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.finalizaPadrao32x32
        Me.btnExpedicao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnExpedicao.Location = New System.Drawing.Point(456, 0)
        Me.btnExpedicao.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExpedicao.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnExpedicao.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnExpedicao.Name = "btnExpedicao"
        Me.btnExpedicao.Size = New System.Drawing.Size(70, 80)
        Me.btnExpedicao.TabIndex = 5
        Me.btnExpedicao.Text = "Expedição" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        '
        'btnNovo
        '
        Me.btnNovo.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNovo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnNovo.Appearance.Options.UseFont = True
        Me.btnNovo.Appearance.Options.UseForeColor = True
        Me.btnNovo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnNovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNovo.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.novoPadrao32x32
        Me.btnNovo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnNovo.Location = New System.Drawing.Point(386, 0)
        Me.btnNovo.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.Size = New System.Drawing.Size(70, 80)
        Me.btnNovo.TabIndex = 4
        Me.btnNovo.Text = "Nova" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        '
        'lcgRodape
        '
        Me.lcgRodape.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcgRodape.AppearanceGroup.Options.UseBackColor = True
        Me.lcgRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgRodape.GroupBordersVisible = False
        Me.lcgRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnNovo, Me.lciBtnExpedicao, Me.lciBaixar, Me.EmptySpaceItem1, Me.lciEtiqueta})
        Me.lcgRodape.Name = "Root"
        Me.lcgRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgRodape.Size = New System.Drawing.Size(1008, 80)
        Me.lcgRodape.TextVisible = False
        '
        'lciBtnNovo
        '
        Me.lciBtnNovo.Control = Me.btnNovo
        Me.lciBtnNovo.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.lciBtnNovo.FillControlToClientArea = False
        Me.lciBtnNovo.Location = New System.Drawing.Point(0, 0)
        Me.lciBtnNovo.MaxSize = New System.Drawing.Size(0, 80)
        Me.lciBtnNovo.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnNovo.Name = "lciBtnNovo"
        Me.lciBtnNovo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnNovo.Size = New System.Drawing.Size(456, 80)
        Me.lciBtnNovo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnNovo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnNovo.TextVisible = False
        '
        'lciBtnExpedicao
        '
        Me.lciBtnExpedicao.Control = Me.btnExpedicao
        Me.lciBtnExpedicao.FillControlToClientArea = False
        Me.lciBtnExpedicao.Location = New System.Drawing.Point(456, 0)
        Me.lciBtnExpedicao.MaxSize = New System.Drawing.Size(0, 80)
        Me.lciBtnExpedicao.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnExpedicao.Name = "lciBtnExpedicao"
        Me.lciBtnExpedicao.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnExpedicao.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnExpedicao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnExpedicao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnExpedicao.TextVisible = False
        '
        'lciBaixar
        '
        Me.lciBaixar.Control = Me.btnBaixar
        Me.lciBaixar.Location = New System.Drawing.Point(596, 0)
        Me.lciBaixar.MaxSize = New System.Drawing.Size(70, 0)
        Me.lciBaixar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBaixar.Name = "lciBaixar"
        Me.lciBaixar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBaixar.Size = New System.Drawing.Size(70, 80)
        Me.lciBaixar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBaixar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBaixar.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(666, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(342, 80)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciEtiqueta
        '
        Me.lciEtiqueta.Control = Me.btnEtiqueta
        Me.lciEtiqueta.Location = New System.Drawing.Point(526, 0)
        Me.lciEtiqueta.MinSize = New System.Drawing.Size(70, 80)
        Me.lciEtiqueta.Name = "lciEtiqueta"
        Me.lciEtiqueta.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciEtiqueta.Size = New System.Drawing.Size(70, 80)
        Me.lciEtiqueta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEtiqueta.TextSize = New System.Drawing.Size(0, 0)
        Me.lciEtiqueta.TextVisible = False
        Me.lciEtiqueta.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'frm_delivery_expedicao
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.Controls.Add(Me.lcBaseTitulo)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_delivery_expedicao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Expedição"
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseTitulo.ResumeLayout(False)
        CType(Me.lcgBaseTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlEntregador, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvEntregador, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvPedido, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcProcura.ResumeLayout(False)
        CType(Me.txtProcura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciProcura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnExpedicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBaixar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEtiqueta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcgBaseTitulo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Private WithEvents lcBaseTitulo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFechar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtProcura As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pcProcura As System.Windows.Forms.Panel
    Friend WithEvents lciProcura As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlEntregador As DevExpress.XtraGrid.GridControl
    Friend WithEvents tvEntregador As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents grdControlPedido As DevExpress.XtraGrid.GridControl
    Friend WithEvents tvPedido As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents numero_controle_delivery As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents nome_operador As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents numero_pedido As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents total_com_servico As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents codigo_cliente As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents nome_completo_cliente As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents telefone As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents cpf_cnpj As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents delivery_expedido_texto As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents delivery_nome_entregador As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents delivery_data_saida_texto As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents datahora_pedido As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents codigoOperador As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents nomeOperador As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents sobrenomeOperador As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnNovo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnNovo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnExpedicao As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnExpedicao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents setor_lancamento As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents integracao_guid As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents btnBaixar As GwBotaoMenuPreto
    Friend WithEvents lciBaixar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents numero_caixa As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents btnEtiqueta As GwContoles.GwBotoesRodape
    Friend WithEvents lciEtiqueta As DevExpress.XtraLayout.LayoutControlItem

End Class
