<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_delivery_listagem_pedidos_cliente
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
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition4 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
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
        Me.numero_controle_delivery = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.nome_completo_cliente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.total_com_servico = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.numero_pedido = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.codigo_cliente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.datahora_pedido = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.nome_atendente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBaseCabecalho = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTitulo = New DevExpress.XtraEditors.LabelControl()
        Me.lcgCabecalho = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnNovo = New GwVendas.GwBotaoMenuPreto()
        Me.btnConfirmar = New DevExpress.XtraEditors.SimpleButton()
        Me.lcgRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciConfirmar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnNovo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEspacoDireito = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciEspacoEsquerdo = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlPedidos = New DevExpress.XtraGrid.GridControl()
        Me.tvPedidos = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGridPedidos = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseCabecalho.SuspendLayout()
        CType(Me.lcgCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciConfirmar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEspacoDireito, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEspacoEsquerdo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGridPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'numero_controle_delivery
        '
        Me.numero_controle_delivery.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.numero_controle_delivery.FieldName = "numero_controle_delivery"
        Me.numero_controle_delivery.Name = "numero_controle_delivery"
        Me.numero_controle_delivery.Visible = True
        Me.numero_controle_delivery.VisibleIndex = 4
        '
        'nome_completo_cliente
        '
        Me.nome_completo_cliente.FieldName = "nome_completo_cliente"
        Me.nome_completo_cliente.Name = "nome_completo_cliente"
        Me.nome_completo_cliente.Visible = True
        Me.nome_completo_cliente.VisibleIndex = 3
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
        'numero_pedido
        '
        Me.numero_pedido.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.numero_pedido.FieldName = "numero_pedido"
        Me.numero_pedido.Name = "numero_pedido"
        Me.numero_pedido.Visible = True
        Me.numero_pedido.VisibleIndex = 0
        '
        'codigo_cliente
        '
        Me.codigo_cliente.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.codigo_cliente.FieldName = "codigo_cliente"
        Me.codigo_cliente.Name = "codigo_cliente"
        Me.codigo_cliente.Visible = True
        Me.codigo_cliente.VisibleIndex = 1
        '
        'datahora_pedido
        '
        Me.datahora_pedido.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.datahora_pedido.FieldName = "datahora_pedido"
        Me.datahora_pedido.Name = "datahora_pedido"
        Me.datahora_pedido.Visible = True
        Me.datahora_pedido.VisibleIndex = 5
        '
        'nome_atendente
        '
        Me.nome_atendente.FieldName = "nome_atendente"
        Me.nome_atendente.Name = "nome_atendente"
        Me.nome_atendente.Visible = True
        Me.nome_atendente.VisibleIndex = 6
        '
        'lcBaseCabecalho
        '
        Me.lcBaseCabecalho.AllowCustomization = False
        Me.lcBaseCabecalho.Controls.Add(Me.btnFechar)
        Me.lcBaseCabecalho.Controls.Add(Me.lblTitulo)
        Me.lcBaseCabecalho.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseCabecalho.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseCabecalho.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseCabecalho.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.Name = "lcBaseCabecalho"
        Me.lcBaseCabecalho.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(580, 0, 650, 400))
        Me.lcBaseCabecalho.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseCabecalho.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseCabecalho.Root = Me.lcgCabecalho
        Me.lcBaseCabecalho.Size = New System.Drawing.Size(533, 80)
        Me.lcBaseCabecalho.TabIndex = 0
        Me.lcBaseCabecalho.Text = "LayoutControl1"
        '
        'btnFechar
        '
        Me.btnFechar.Appearance.BackColor = System.Drawing.Color.White
        Me.btnFechar.Appearance.Options.UseBackColor = True
        Me.btnFechar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFechar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFechar.ImageOptions.Image = My.Resources.Resources.fecharForm40x40
        Me.btnFechar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnFechar.Location = New System.Drawing.Point(473, 0)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(60, 80)
        Me.btnFechar.TabIndex = 5
        '
        'lblTitulo
        '
        Me.lblTitulo.Appearance.Font = New System.Drawing.Font("Roboto", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.Appearance.Options.UseFont = True
        Me.lblTitulo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblTitulo.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTitulo.ImageOptions.Image = My.Resources.Resources.TituloDesconto
        Me.lblTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lblTitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTitulo.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lblTitulo.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(473, 80)
        Me.lblTitulo.TabIndex = 4
        Me.lblTitulo.Text = "  Pedidos"
        '
        'lcgCabecalho
        '
        Me.lcgCabecalho.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lcgCabecalho.AppearanceGroup.Options.UseBackColor = True
        Me.lcgCabecalho.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgCabecalho.GroupBordersVisible = False
        Me.lcgCabecalho.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTitulo, Me.lciBtnFechar})
        Me.lcgCabecalho.Name = "Root"
        Me.lcgCabecalho.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgCabecalho.Size = New System.Drawing.Size(533, 80)
        Me.lcgCabecalho.TextVisible = False
        '
        'lciTitulo
        '
        Me.lciTitulo.Control = Me.lblTitulo
        Me.lciTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciTitulo.MinSize = New System.Drawing.Size(70, 17)
        Me.lciTitulo.Name = "lciTitulo"
        Me.lciTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciTitulo.Size = New System.Drawing.Size(473, 80)
        Me.lciTitulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTitulo.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.Location = New System.Drawing.Point(473, 0)
        Me.lciBtnFechar.MaxSize = New System.Drawing.Size(60, 80)
        Me.lciBtnFechar.MinSize = New System.Drawing.Size(60, 80)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(60, 80)
        Me.lciBtnFechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcBaseRodape.Controls.Add(Me.btnNovo)
        Me.lcBaseRodape.Controls.Add(Me.btnConfirmar)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 554)
        Me.lcBaseRodape.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(580, 355, 650, 400))
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcgRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(533, 80)
        Me.lcBaseRodape.TabIndex = 1
        Me.lcBaseRodape.Text = "LayoutControl1"
        '
        'btnNovo
        '
        Me.btnNovo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNovo.Location = New System.Drawing.Point(215, 0)
        Me.btnNovo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.Size = New System.Drawing.Size(70, 80)
        Me.btnNovo.TabIndex = 5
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
        Me.btnConfirmar.Location = New System.Drawing.Point(285, 0)
        Me.btnConfirmar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnConfirmar.MaximumSize = New System.Drawing.Size(60, 80)
        Me.btnConfirmar.MinimumSize = New System.Drawing.Size(60, 80)
        Me.btnConfirmar.Name = "btnConfirmar"
        Me.btnConfirmar.Size = New System.Drawing.Size(60, 80)
        Me.btnConfirmar.TabIndex = 4
        Me.btnConfirmar.Text = "Confirmar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        '
        'lcgRodape
        '
        Me.lcgRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgRodape.GroupBordersVisible = False
        Me.lcgRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciConfirmar, Me.lciBtnNovo, Me.lciEspacoDireito, Me.lciEspacoEsquerdo})
        Me.lcgRodape.Name = "Root"
        Me.lcgRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgRodape.Size = New System.Drawing.Size(533, 80)
        Me.lcgRodape.TextVisible = False
        '
        'lciConfirmar
        '
        Me.lciConfirmar.Control = Me.btnConfirmar
        Me.lciConfirmar.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciConfirmar.FillControlToClientArea = False
        Me.lciConfirmar.Location = New System.Drawing.Point(285, 0)
        Me.lciConfirmar.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciConfirmar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciConfirmar.Name = "lciConfirmar"
        Me.lciConfirmar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciConfirmar.Size = New System.Drawing.Size(70, 80)
        Me.lciConfirmar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciConfirmar.Tag = "btn"
        Me.lciConfirmar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciConfirmar.TextVisible = False
        '
        'lciBtnNovo
        '
        Me.lciBtnNovo.Control = Me.btnNovo
        Me.lciBtnNovo.Location = New System.Drawing.Point(215, 0)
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
        'lciEspacoDireito
        '
        Me.lciEspacoDireito.AllowHotTrack = False
        Me.lciEspacoDireito.Location = New System.Drawing.Point(355, 0)
        Me.lciEspacoDireito.MaxSize = New System.Drawing.Size(0, 80)
        Me.lciEspacoDireito.MinSize = New System.Drawing.Size(104, 24)
        Me.lciEspacoDireito.Name = "lciEspacoDireito"
        Me.lciEspacoDireito.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciEspacoDireito.Size = New System.Drawing.Size(178, 80)
        Me.lciEspacoDireito.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEspacoDireito.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciEspacoEsquerdo
        '
        Me.lciEspacoEsquerdo.AllowHotTrack = False
        Me.lciEspacoEsquerdo.Location = New System.Drawing.Point(0, 0)
        Me.lciEspacoEsquerdo.MinSize = New System.Drawing.Size(100, 20)
        Me.lciEspacoEsquerdo.Name = "lciEspacoEsquerdo"
        Me.lciEspacoEsquerdo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciEspacoEsquerdo.Size = New System.Drawing.Size(215, 80)
        Me.lciEspacoEsquerdo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEspacoEsquerdo.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.grdControlPedidos)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(533, 474)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'grdControlPedidos
        '
        Me.grdControlPedidos.Location = New System.Drawing.Point(12, 12)
        Me.grdControlPedidos.MainView = Me.tvPedidos
        Me.grdControlPedidos.Name = "grdControlPedidos"
        Me.grdControlPedidos.Size = New System.Drawing.Size(509, 450)
        Me.grdControlPedidos.TabIndex = 4
        Me.grdControlPedidos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvPedidos})
        '
        'tvPedidos
        '
        Me.tvPedidos.Appearance.EmptySpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tvPedidos.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tvPedidos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.numero_pedido, Me.codigo_cliente, Me.total_com_servico, Me.nome_completo_cliente, Me.numero_controle_delivery, Me.datahora_pedido, Me.nome_atendente})
        Me.tvPedidos.GridControl = Me.grdControlPedidos
        Me.tvPedidos.Name = "tvPedidos"
        Me.tvPedidos.OptionsTiles.IndentBetweenGroups = 0
        Me.tvPedidos.OptionsTiles.IndentBetweenItems = 0
        Me.tvPedidos.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(2)
        Me.tvPedidos.OptionsTiles.ItemSize = New System.Drawing.Size(498, 74)
        Me.tvPedidos.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.tvPedidos.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvPedidos.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        TableColumnDefinition1.Length.Value = 8.0R
        TableColumnDefinition2.Length.Value = 98.0R
        TableColumnDefinition3.Length.Value = 386.0R
        TableColumnDefinition4.Length.Value = 8.0R
        Me.tvPedidos.TileColumns.Add(TableColumnDefinition1)
        Me.tvPedidos.TileColumns.Add(TableColumnDefinition2)
        Me.tvPedidos.TileColumns.Add(TableColumnDefinition3)
        Me.tvPedidos.TileColumns.Add(TableColumnDefinition4)
        TableRowDefinition1.Length.Value = 44.0R
        TableRowDefinition2.Length.Value = 60.0R
        Me.tvPedidos.TileRows.Add(TableRowDefinition1)
        Me.tvPedidos.TileRows.Add(TableRowDefinition2)
        TableSpan1.RowSpan = 2
        TableSpan2.ColumnIndex = 3
        TableSpan2.RowSpan = 2
        Me.tvPedidos.TileSpans.Add(TableSpan1)
        Me.tvPedidos.TileSpans.Add(TableSpan2)
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.numero_controle_delivery
        TileViewItemElement1.ColumnIndex = 1
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.Text = "numero_controle_delivery"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Column = Me.nome_completo_cliente
        TileViewItemElement2.ColumnIndex = 2
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement2.Text = "nome_completo_cliente"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement3.Appearance.Normal.Options.UseFont = True
        TileViewItemElement3.Column = Me.total_com_servico
        TileViewItemElement3.ColumnIndex = 2
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement3.RowIndex = 1
        TileViewItemElement3.Text = "total_com_servico"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement4.Column = Me.numero_pedido
        TileViewItemElement4.ColumnIndex = 1
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement4.RowIndex = 1
        TileViewItemElement4.Text = "numero_pedido"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileViewItemElement4.TextVisible = False
        TileViewItemElement5.Column = Me.codigo_cliente
        TileViewItemElement5.ColumnIndex = 1
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement5.RowIndex = 1
        TileViewItemElement5.Text = "codigo_cliente"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileViewItemElement5.TextVisible = False
        TileViewItemElement6.ImageOptions.Image = My.Resources.Resources.BarraAzul
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement6.Text = "element1"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.TextVisible = False
        TileViewItemElement7.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement7.Appearance.Normal.Options.UseFont = True
        TileViewItemElement7.Column = Me.datahora_pedido
        TileViewItemElement7.ColumnIndex = 2
        TileViewItemElement7.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement7.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement7.RowIndex = 1
        TileViewItemElement7.Text = "datahora_pedido"
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement8.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement8.Appearance.Normal.Options.UseFont = True
        TileViewItemElement8.Column = Me.nome_atendente
        TileViewItemElement8.ColumnIndex = 2
        TileViewItemElement8.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement8.RowIndex = 1
        TileViewItemElement8.Text = "nome_atendente"
        TileViewItemElement8.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement1)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement2)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement3)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement4)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement5)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement6)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement7)
        Me.tvPedidos.TileTemplate.Add(TileViewItemElement8)
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGridPedidos})
        Me.lcgBase.Name = "lcgBase"
        Me.lcgBase.Size = New System.Drawing.Size(533, 474)
        Me.lcgBase.TextVisible = False
        '
        'lciGridPedidos
        '
        Me.lciGridPedidos.Control = Me.grdControlPedidos
        Me.lciGridPedidos.Location = New System.Drawing.Point(0, 0)
        Me.lciGridPedidos.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGridPedidos.Name = "lciGridPedidos"
        Me.lciGridPedidos.Size = New System.Drawing.Size(513, 454)
        Me.lciGridPedidos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGridPedidos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGridPedidos.TextVisible = False
        '
        'frm_delivery_listagem_pedidos_cliente
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(533, 634)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.Controls.Add(Me.lcBaseCabecalho)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_delivery_listagem_pedidos_cliente"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pedidos Realizados"
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseCabecalho.ResumeLayout(False)
        CType(Me.lcgCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciConfirmar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEspacoDireito, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEspacoEsquerdo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGridPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBaseCabecalho As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgCabecalho As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlPedidos As DevExpress.XtraGrid.GridControl
    Friend WithEvents tvPedidos As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents lciGridPedidos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents numero_pedido As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents codigo_cliente As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents total_com_servico As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents nome_completo_cliente As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents numero_controle_delivery As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents datahora_pedido As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents nome_atendente As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents lblTitulo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFechar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnConfirmar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciConfirmar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnNovo As GwVendas.GwBotaoMenuPreto
    Friend WithEvents lciBtnNovo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciEspacoDireito As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciEspacoEsquerdo As DevExpress.XtraLayout.EmptySpaceItem
End Class
