<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_consulta_consumo_cartao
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
        Dim TableRowDefinition3 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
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
        Me.nome_completo_cliente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.total_com_servico = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.mesa = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.telefone = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.cpf_cnpj = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.cliente_identificacao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.cliente_identificacao_dependente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.gwTxtCriterio = New GwTextComLinha()
        Me.pcTeclado = New DevExpress.XtraEditors.PanelControl()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlCartao = New DevExpress.XtraGrid.GridControl()
        Me.tvCartao = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.numero_pedido = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGridCartao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGridProdutos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTeclado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnPesquisar = New GwContoles.GwBotoesRodape()
        Me.btnNovo = New GwContoles.GwBotoesRodape()
        Me.btnConfirma = New GwContoles.GwBotoesRodape()
        Me.lcBaseGrpRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnConfirma = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnNovo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnPesquisa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.espacoEsquerdo = New DevExpress.XtraLayout.EmptySpaceItem()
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
        CType(Me.grdControlCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGridCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGridProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcBaseGrpRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnConfirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnPesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEsquerdo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseCabecalho.SuspendLayout()
        CType(Me.lcBaseGrpCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'mesa
        '
        Me.mesa.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.mesa.FieldName = "mesa"
        Me.mesa.Name = "mesa"
        Me.mesa.Visible = True
        Me.mesa.VisibleIndex = 1
        '
        'telefone
        '
        Me.telefone.FieldName = "telefone"
        Me.telefone.Name = "telefone"
        Me.telefone.Visible = True
        Me.telefone.VisibleIndex = 4
        '
        'cpf_cnpj
        '
        Me.cpf_cnpj.FieldName = "cpf_cnpj"
        Me.cpf_cnpj.Name = "cpf_cnpj"
        Me.cpf_cnpj.Visible = True
        Me.cpf_cnpj.VisibleIndex = 5
        '
        'cliente_identificacao
        '
        Me.cliente_identificacao.FieldName = "cliente_identificacao"
        Me.cliente_identificacao.Name = "cliente_identificacao"
        Me.cliente_identificacao.Visible = True
        Me.cliente_identificacao.VisibleIndex = 6
        '
        'cliente_identificacao_dependente
        '
        Me.cliente_identificacao_dependente.FieldName = "cliente_identificacao_dependente"
        Me.cliente_identificacao_dependente.Name = "cliente_identificacao_dependente"
        Me.cliente_identificacao_dependente.Visible = True
        Me.cliente_identificacao_dependente.VisibleIndex = 7
        '
        'lcBase
        '
        Me.lcBase.Controls.Add(Me.gwTxtCriterio)
        Me.lcBase.Controls.Add(Me.pcTeclado)
        Me.lcBase.Controls.Add(Me.grdControlProdutos)
        Me.lcBase.Controls.Add(Me.grdControlCartao)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1055, 424, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1008, 570)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'gwTxtCriterio
        '
        Me.gwTxtCriterio.BackColor = System.Drawing.Color.White
        Me.gwTxtCriterio.Location = New System.Drawing.Point(25, 33)
        Me.gwTxtCriterio.Margin = New System.Windows.Forms.Padding(0)
        Me.gwTxtCriterio.MaximumSize = New System.Drawing.Size(0, 50)
        Me.gwTxtCriterio.MinimumSize = New System.Drawing.Size(50, 50)
        Me.gwTxtCriterio.Name = "gwTxtCriterio"
        Me.gwTxtCriterio.Size = New System.Drawing.Size(958, 50)
        Me.gwTxtCriterio.TabIndex = 8
        '
        'pcTeclado
        '
        Me.pcTeclado.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcTeclado.Location = New System.Drawing.Point(102, 346)
        Me.pcTeclado.Name = "pcTeclado"
        Me.pcTeclado.Size = New System.Drawing.Size(804, 222)
        Me.pcTeclado.TabIndex = 7
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(431, 97)
        Me.grdControlProdutos.MainView = Me.grdViewProdutos
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(552, 247)
        Me.grdControlProdutos.TabIndex = 2
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutos})
        '
        'grdViewProdutos
        '
        Me.grdViewProdutos.GridControl = Me.grdControlProdutos
        Me.grdViewProdutos.Name = "grdViewProdutos"
        '
        'grdControlCartao
        '
        Me.grdControlCartao.Location = New System.Drawing.Point(25, 97)
        Me.grdControlCartao.MainView = Me.tvCartao
        Me.grdControlCartao.Name = "grdControlCartao"
        Me.grdControlCartao.Size = New System.Drawing.Size(406, 247)
        Me.grdControlCartao.TabIndex = 1
        Me.grdControlCartao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvCartao})
        '
        'tvCartao
        '
        Me.tvCartao.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.numero_pedido, Me.mesa, Me.total_com_servico, Me.nome_completo_cliente, Me.telefone, Me.cpf_cnpj, Me.cliente_identificacao, Me.cliente_identificacao_dependente})
        Me.tvCartao.GridControl = Me.grdControlCartao
        Me.tvCartao.Name = "tvCartao"
        Me.tvCartao.OptionsTiles.ItemSize = New System.Drawing.Size(484, 104)
        Me.tvCartao.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.tvCartao.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        TableColumnDefinition1.Length.Value = 70.0R
        TableColumnDefinition2.Length.Value = 126.0R
        TableColumnDefinition3.Length.Value = 124.0R
        TableColumnDefinition4.Length.Value = 140.0R
        Me.tvCartao.TileColumns.Add(TableColumnDefinition1)
        Me.tvCartao.TileColumns.Add(TableColumnDefinition2)
        Me.tvCartao.TileColumns.Add(TableColumnDefinition3)
        Me.tvCartao.TileColumns.Add(TableColumnDefinition4)
        TableRowDefinition1.Length.Value = 24.0R
        TableRowDefinition2.Length.Value = 17.0R
        TableRowDefinition3.Length.Value = 31.0R
        Me.tvCartao.TileRows.Add(TableRowDefinition1)
        Me.tvCartao.TileRows.Add(TableRowDefinition2)
        Me.tvCartao.TileRows.Add(TableRowDefinition3)
        TableSpan1.ColumnIndex = 2
        TableSpan1.ColumnSpan = 2
        TableSpan2.ColumnSpan = 3
        TableSpan2.RowIndex = 1
        Me.tvCartao.TileSpans.Add(TableSpan1)
        Me.tvCartao.TileSpans.Add(TableSpan2)
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.nome_completo_cliente
        TileViewItemElement1.ColumnIndex = 1
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement1.RowIndex = 1
        TileViewItemElement1.Text = "nome_completo_cliente"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Column = Me.total_com_servico
        TileViewItemElement2.ColumnIndex = 3
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement2.Text = "total_com_servico"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement3.Appearance.Normal.Options.UseFont = True
        TileViewItemElement3.Column = Me.mesa
        TileViewItemElement3.ColumnIndex = 1
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement3.Text = "mesa"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement4.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement4.Appearance.Normal.Options.UseFont = True
        TileViewItemElement4.Column = Me.telefone
        TileViewItemElement4.ColumnIndex = 3
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement4.RowIndex = 1
        TileViewItemElement4.Text = "telefone"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement5.Appearance.Normal.Options.UseFont = True
        TileViewItemElement5.Column = Me.cpf_cnpj
        TileViewItemElement5.ColumnIndex = 1
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement5.RowIndex = 2
        TileViewItemElement5.Text = "cpf_cnpj"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement6.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement6.Appearance.Normal.Options.UseFont = True
        TileViewItemElement6.Column = Me.cliente_identificacao
        TileViewItemElement6.ColumnIndex = 2
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement6.RowIndex = 2
        TileViewItemElement6.Text = "cliente_identificacao"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement7.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement7.Appearance.Normal.Options.UseFont = True
        TileViewItemElement7.Column = Me.cliente_identificacao_dependente
        TileViewItemElement7.ColumnIndex = 3
        TileViewItemElement7.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement7.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement7.RowIndex = 2
        TileViewItemElement7.Text = "cliente_identificacao_dependente"
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement8.Appearance.Normal.Options.UseFont = True
        TileViewItemElement8.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement8.Text = "Cartão:"
        TileViewItemElement8.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement9.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement9.Appearance.Normal.Options.UseFont = True
        TileViewItemElement9.ColumnIndex = 2
        TileViewItemElement9.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement9.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement9.Text = "Total R$"
        TileViewItemElement9.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement10.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement10.Appearance.Normal.Options.UseFont = True
        TileViewItemElement10.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement10.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement10.RowIndex = 2
        TileViewItemElement10.Text = "Cpf:"
        TileViewItemElement10.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement11.ColumnIndex = 2
        TileViewItemElement11.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement11.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement11.RowIndex = 2
        TileViewItemElement11.Text = "Nº Matricula"
        TileViewItemElement11.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileViewItemElement12.ColumnIndex = 3
        TileViewItemElement12.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement12.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement12.RowIndex = 2
        TileViewItemElement12.Text = "Matricula Dependente"
        TileViewItemElement12.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        Me.tvCartao.TileTemplate.Add(TileViewItemElement1)
        Me.tvCartao.TileTemplate.Add(TileViewItemElement2)
        Me.tvCartao.TileTemplate.Add(TileViewItemElement3)
        Me.tvCartao.TileTemplate.Add(TileViewItemElement4)
        Me.tvCartao.TileTemplate.Add(TileViewItemElement5)
        Me.tvCartao.TileTemplate.Add(TileViewItemElement6)
        Me.tvCartao.TileTemplate.Add(TileViewItemElement7)
        Me.tvCartao.TileTemplate.Add(TileViewItemElement8)
        Me.tvCartao.TileTemplate.Add(TileViewItemElement9)
        Me.tvCartao.TileTemplate.Add(TileViewItemElement10)
        Me.tvCartao.TileTemplate.Add(TileViewItemElement11)
        Me.tvCartao.TileTemplate.Add(TileViewItemElement12)
        '
        'numero_pedido
        '
        Me.numero_pedido.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.numero_pedido.FieldName = "numero_pedido"
        Me.numero_pedido.Name = "numero_pedido"
        Me.numero_pedido.Visible = True
        Me.numero_pedido.VisibleIndex = 0
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGridCartao, Me.lciGridProdutos, Me.lciTeclado, Me.LayoutControlItem1})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 10, 0)
        Me.lcgBase.Size = New System.Drawing.Size(1008, 570)
        Me.lcgBase.TextVisible = False
        '
        'lciGridCartao
        '
        Me.lciGridCartao.Control = Me.grdControlCartao
        Me.lciGridCartao.Location = New System.Drawing.Point(0, 87)
        Me.lciGridCartao.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGridCartao.Name = "lciGridCartao"
        Me.lciGridCartao.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 0, 0, 0)
        Me.lciGridCartao.Size = New System.Drawing.Size(431, 247)
        Me.lciGridCartao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGridCartao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGridCartao.TextVisible = False
        '
        'lciGridProdutos
        '
        Me.lciGridProdutos.Control = Me.grdControlProdutos
        Me.lciGridProdutos.Location = New System.Drawing.Point(431, 87)
        Me.lciGridProdutos.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGridProdutos.Name = "lciGridProdutos"
        Me.lciGridProdutos.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 25, 0, 0)
        Me.lciGridProdutos.Size = New System.Drawing.Size(577, 247)
        Me.lciGridProdutos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGridProdutos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGridProdutos.TextVisible = False
        '
        'lciTeclado
        '
        Me.lciTeclado.Control = Me.pcTeclado
        Me.lciTeclado.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciTeclado.Location = New System.Drawing.Point(0, 334)
        Me.lciTeclado.MaxSize = New System.Drawing.Size(808, 226)
        Me.lciTeclado.MinSize = New System.Drawing.Size(808, 226)
        Me.lciTeclado.Name = "lciTeclado"
        Me.lciTeclado.Size = New System.Drawing.Size(1008, 226)
        Me.lciTeclado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTeclado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTeclado.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem1.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem1.Control = Me.gwTxtCriterio
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 87)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(409, 87)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 25, 0, 0)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1008, 87)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Informe o Nome \ Telefone \ CPF \ CNPJ ou Nº Matrícula"
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(405, 18)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.Controls.Add(Me.btnPesquisar)
        Me.lcBaseRodape.Controls.Add(Me.btnNovo)
        Me.lcBaseRodape.Controls.Add(Me.btnConfirma)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 650)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(950, 307, 650, 400)
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcBaseGrpRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(1008, 80)
        Me.lcBaseRodape.TabIndex = 5
        Me.lcBaseRodape.Text = "LayoutControl1"
        '
        'btnPesquisar
        '
        Me.btnPesquisar.AllowFocus = False
        Me.btnPesquisar.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnPesquisar.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnPesquisar.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnPesquisar.Appearance.Options.UseBackColor = True
        Me.btnPesquisar.Appearance.Options.UseFont = True
        Me.btnPesquisar.Appearance.Options.UseForeColor = True
        Me.btnPesquisar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnPesquisar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPesquisar.ImageOptions.Image = My.Resources.Resources.ConsutarProdutosPadrao32x32
        Me.btnPesquisar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnPesquisar.ImageOptions.ImageToTextIndent = 7
        Me.btnPesquisar.Location = New System.Drawing.Point(490, 0)
        Me.btnPesquisar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnPesquisar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnPesquisar.Name = "btnPesquisar"
        Me.btnPesquisar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnPesquisar.Size = New System.Drawing.Size(70, 80)
        Me.btnPesquisar.TabIndex = 6
        Me.btnPesquisar.Text = "Pesquisar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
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
        Me.btnNovo.Location = New System.Drawing.Point(382, 0)
        Me.btnNovo.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnNovo.Size = New System.Drawing.Size(70, 80)
        Me.btnNovo.TabIndex = 5
        Me.btnNovo.Text = "Nova" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Consulta(F3)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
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
        Me.btnConfirma.Location = New System.Drawing.Point(584, 0)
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
        Me.lcBaseGrpRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnConfirma, Me.lciBtnNovo, Me.lciBtnPesquisa, Me.EmptySpaceItem1, Me.espacoEsquerdo})
        Me.lcBaseGrpRodape.Name = "Root"
        Me.lcBaseGrpRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcBaseGrpRodape.Size = New System.Drawing.Size(1008, 80)
        Me.lcBaseGrpRodape.TextVisible = False
        '
        'lciBtnConfirma
        '
        Me.lciBtnConfirma.Control = Me.btnConfirma
        Me.lciBtnConfirma.Location = New System.Drawing.Point(584, 0)
        Me.lciBtnConfirma.Name = "lciBtnConfirma"
        Me.lciBtnConfirma.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnConfirma.Size = New System.Drawing.Size(90, 80)
        Me.lciBtnConfirma.Tag = "btn"
        Me.lciBtnConfirma.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnConfirma.TextVisible = False
        '
        'lciBtnNovo
        '
        Me.lciBtnNovo.Control = Me.btnNovo
        Me.lciBtnNovo.Location = New System.Drawing.Point(382, 0)
        Me.lciBtnNovo.Name = "lciBtnNovo"
        Me.lciBtnNovo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnNovo.Size = New System.Drawing.Size(108, 80)
        Me.lciBtnNovo.Tag = "btn"
        Me.lciBtnNovo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnNovo.TextVisible = False
        '
        'lciBtnPesquisa
        '
        Me.lciBtnPesquisa.Control = Me.btnPesquisar
        Me.lciBtnPesquisa.Location = New System.Drawing.Point(490, 0)
        Me.lciBtnPesquisa.Name = "lciBtnPesquisa"
        Me.lciBtnPesquisa.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnPesquisa.Size = New System.Drawing.Size(94, 80)
        Me.lciBtnPesquisa.Tag = "btn"
        Me.lciBtnPesquisa.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnPesquisa.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(674, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(1, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(334, 80)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'espacoEsquerdo
        '
        Me.espacoEsquerdo.AllowHotTrack = False
        Me.espacoEsquerdo.Location = New System.Drawing.Point(0, 0)
        Me.espacoEsquerdo.MinSize = New System.Drawing.Size(100, 24)
        Me.espacoEsquerdo.Name = "espacoEsquerdo"
        Me.espacoEsquerdo.Size = New System.Drawing.Size(382, 80)
        Me.espacoEsquerdo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.espacoEsquerdo.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcBaseCabecalho
        '
        Me.lcBaseCabecalho.Controls.Add(Me.btnFechar)
        Me.lcBaseCabecalho.Controls.Add(Me.lblTitulo)
        Me.lcBaseCabecalho.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseCabecalho.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseCabecalho.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.Name = "lcBaseCabecalho"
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
        'frm_consulta_consumo_cartao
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
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_consulta_consumo_cartao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Consulta de Consumo"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlCartao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvCartao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGridCartao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGridProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcBaseGrpRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnConfirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnPesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEsquerdo, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents grdControlCartao As DevExpress.XtraGrid.GridControl
    Friend WithEvents lciGridCartao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGridProdutos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTeclado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tvCartao As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents numero_pedido As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents mesa As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents total_com_servico As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents nome_completo_cliente As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents telefone As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents cpf_cnpj As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents cliente_identificacao As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents cliente_identificacao_dependente As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcBaseGrpRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnPesquisar As GwContoles.GwBotoesRodape
    Friend WithEvents btnNovo As GwContoles.GwBotoesRodape
    Friend WithEvents btnConfirma As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnConfirma As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents espacoEsquerdo As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciBtnNovo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnPesquisa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcBaseCabecalho As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcBaseGrpCabecalho As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnFechar As GwBotaoMenuFechar
    Friend WithEvents lblTitulo As GwTituloSuperiorBranco
    Friend WithEvents lciLblTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gwTxtCriterio As GwTextComLinha
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
End Class
