<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_transferncia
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
        Dim ContextButton1 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_transferncia))
        Dim ContextButton2 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition4 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition5 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement6 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement7 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.codigo_produto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.descricao_produto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.quantidade_texto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tipo_produto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.quantidade = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.motivo_exclusao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.principal_id = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.gwTxtDestino = New GwTextComLinha()
        Me.gwTxtOrigem = New GwTextComLinha()
        Me.pcTeclado = New DevExpress.XtraEditors.PanelControl()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.tvProdutos = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.unidade_venda = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.valor_unitario = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTeclado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtOrigem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtDestino = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnDiminuir = New GwContoles.GwBotoesRodape()
        Me.btnAdicionar = New GwContoles.GwBotoesRodape()
        Me.btnTransferirTodos = New GwContoles.GwBotoesRodape()
        Me.btnConfirma = New GwContoles.GwBotoesRodape()
        Me.btnNovo = New GwContoles.GwBotoesRodape()
        Me.lcGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.espacoEsquerdo = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcBaseCabecalho = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New GwBotaoMenuFechar()
        Me.gwLblTitulo = New GwTituloSuperiorBranco()
        Me.lcBaseGrpcabecalho = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtOrigem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtDestino, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEsquerdo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseCabecalho.SuspendLayout()
        CType(Me.lcBaseGrpcabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'codigo_produto
        '
        Me.codigo_produto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.codigo_produto.FieldName = "codigo_produto"
        Me.codigo_produto.Name = "codigo_produto"
        Me.codigo_produto.Visible = True
        Me.codigo_produto.VisibleIndex = 0
        '
        'descricao_produto
        '
        Me.descricao_produto.FieldName = "descricao_produto"
        Me.descricao_produto.Name = "descricao_produto"
        Me.descricao_produto.Visible = True
        Me.descricao_produto.VisibleIndex = 1
        '
        'quantidade_texto
        '
        Me.quantidade_texto.FieldName = "quantidade_texto"
        Me.quantidade_texto.Name = "quantidade_texto"
        Me.quantidade_texto.Visible = True
        Me.quantidade_texto.VisibleIndex = 5
        '
        'tipo_produto
        '
        Me.tipo_produto.FieldName = "tipo_produto"
        Me.tipo_produto.Name = "tipo_produto"
        Me.tipo_produto.Visible = True
        Me.tipo_produto.VisibleIndex = 6
        '
        'quantidade
        '
        Me.quantidade.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.quantidade.FieldName = "quantidade"
        Me.quantidade.Name = "quantidade"
        Me.quantidade.Visible = True
        Me.quantidade.VisibleIndex = 4
        '
        'motivo_exclusao
        '
        Me.motivo_exclusao.FieldName = "motivo_exclusao"
        Me.motivo_exclusao.Name = "motivo_exclusao"
        Me.motivo_exclusao.Visible = True
        Me.motivo_exclusao.VisibleIndex = 7
        '
        'principal_id
        '
        Me.principal_id.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.principal_id.FieldName = "principal_id"
        Me.principal_id.Name = "principal_id"
        Me.principal_id.Visible = True
        Me.principal_id.VisibleIndex = 8
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.gwTxtDestino)
        Me.lcBase.Controls.Add(Me.gwTxtOrigem)
        Me.lcBase.Controls.Add(Me.pcTeclado)
        Me.lcBase.Controls.Add(Me.grdControlProdutos)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(734, 299, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1008, 502)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'gwTxtDestino
        '
        Me.gwTxtDestino.BackColor = System.Drawing.Color.White
        Me.gwTxtDestino.Location = New System.Drawing.Point(25, 115)
        Me.gwTxtDestino.Margin = New System.Windows.Forms.Padding(0)
        Me.gwTxtDestino.MaximumSize = New System.Drawing.Size(0, 50)
        Me.gwTxtDestino.MinimumSize = New System.Drawing.Size(0, 50)
        Me.gwTxtDestino.Name = "gwTxtDestino"
        Me.gwTxtDestino.Size = New System.Drawing.Size(238, 50)
        Me.gwTxtDestino.TabIndex = 9
        '
        'gwTxtOrigem
        '
        Me.gwTxtOrigem.BackColor = System.Drawing.Color.White
        Me.gwTxtOrigem.Location = New System.Drawing.Point(25, 35)
        Me.gwTxtOrigem.Margin = New System.Windows.Forms.Padding(0)
        Me.gwTxtOrigem.MaximumSize = New System.Drawing.Size(0, 50)
        Me.gwTxtOrigem.MinimumSize = New System.Drawing.Size(0, 50)
        Me.gwTxtOrigem.Name = "gwTxtOrigem"
        Me.gwTxtOrigem.Size = New System.Drawing.Size(238, 50)
        Me.gwTxtOrigem.TabIndex = 8
        '
        'pcTeclado
        '
        Me.pcTeclado.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.pcTeclado.Appearance.Options.UseBackColor = True
        Me.pcTeclado.Location = New System.Drawing.Point(25, 180)
        Me.pcTeclado.Name = "pcTeclado"
        Me.pcTeclado.Size = New System.Drawing.Size(238, 224)
        Me.pcTeclado.TabIndex = 7
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(290, 12)
        Me.grdControlProdutos.MainView = Me.tvProdutos
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(716, 488)
        Me.grdControlProdutos.TabIndex = 6
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvProdutos})
        '
        'tvProdutos
        '
        Me.tvProdutos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.codigo_produto, Me.descricao_produto, Me.unidade_venda, Me.valor_unitario, Me.quantidade, Me.quantidade_texto, Me.tipo_produto, Me.motivo_exclusao, Me.principal_id})
        ContextButton1.AlignmentOptions.Panel = DevExpress.Utils.ContextItemPanel.Far
        ContextButton1.AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Far
        ContextButton1.Id = New System.Guid("25c70a73-6c0a-4df1-9814-f9570b3b402d")
        ContextButton1.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ContextButton1.MaxHeight = 30
        ContextButton1.MaxWidth = 30
        ContextButton1.Name = "btnMais"
        ContextButton1.Tag = "btnMais"
        ContextButton1.Visibility = DevExpress.Utils.ContextItemVisibility.Hidden
        ContextButton2.AlignmentOptions.Panel = DevExpress.Utils.ContextItemPanel.Far
        ContextButton2.AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Far
        ContextButton2.Id = New System.Guid("c0be1798-ce2f-4cb6-8b72-7eedab95588e")
        ContextButton2.ImageOptions.Image = My.Resources.Resources.btnMenos30
        ContextButton2.MaxHeight = 30
        ContextButton2.MaxWidth = 30
        ContextButton2.Name = "btnMenos"
        ContextButton2.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        ContextButton2.Visibility = DevExpress.Utils.ContextItemVisibility.Hidden
        Me.tvProdutos.ContextButtons.Add(ContextButton1)
        Me.tvProdutos.ContextButtons.Add(ContextButton2)
        Me.tvProdutos.GridControl = Me.grdControlProdutos
        Me.tvProdutos.Name = "tvProdutos"
        Me.tvProdutos.OptionsTiles.ItemSize = New System.Drawing.Size(444, 58)
        Me.tvProdutos.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.tvProdutos.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        TableColumnDefinition1.Length.Value = 251.0R
        TableColumnDefinition2.Length.Value = 43.0R
        TableColumnDefinition3.Length.Value = 31.0R
        TableColumnDefinition4.Length.Value = 43.0R
        TableColumnDefinition5.Length.Value = 52.0R
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition1)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition2)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition3)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition4)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition5)
        Me.tvProdutos.TileRows.Add(TableRowDefinition1)
        TileViewItemElement1.Column = Me.codigo_produto
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeftExtend
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.FitSize
        TileViewItemElement1.Text = "codigo_produto"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeftExtend
        TileViewItemElement1.TextVisible = False
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Column = Me.descricao_produto
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeftExtend
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.FitSize
        TileViewItemElement2.Text = "descricao_produto"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeftExtend
        TileViewItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement3.Appearance.Normal.Options.UseFont = True
        TileViewItemElement3.Column = Me.quantidade_texto
        TileViewItemElement3.ColumnIndex = 1
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeftExtend
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.FitSize
        TileViewItemElement3.Text = "quantidade_texto"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeftExtend
        TileViewItemElement4.Column = Me.tipo_produto
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeftExtend
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.FitSize
        TileViewItemElement4.Text = "tipo_produto"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeftExtend
        TileViewItemElement4.TextVisible = False
        TileViewItemElement5.Column = Me.quantidade
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeftExtend
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.FitSize
        TileViewItemElement5.Text = "quantidade"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRightExtend
        TileViewItemElement5.TextVisible = False
        TileViewItemElement6.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement6.Appearance.Normal.Options.UseFont = True
        TileViewItemElement6.Column = Me.motivo_exclusao
        TileViewItemElement6.ColumnIndex = 3
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeftExtend
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.FitSize
        TileViewItemElement6.Text = "motivo_exclusao"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeftExtend
        TileViewItemElement7.Column = Me.principal_id
        TileViewItemElement7.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeftExtend
        TileViewItemElement7.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.FitSize
        TileViewItemElement7.Text = "principal_id"
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileViewItemElement7.TextVisible = False
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement1)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement2)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement3)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement4)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement5)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement6)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement7)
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
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.lciTeclado, Me.lciTxtOrigem, Me.lciTxtDestino})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 10, 0)
        Me.lcgBase.Size = New System.Drawing.Size(1008, 502)
        Me.lcgBase.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.grdControlProdutos
        Me.LayoutControlItem3.Location = New System.Drawing.Point(288, 0)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(720, 492)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'lciTeclado
        '
        Me.lciTeclado.Control = Me.pcTeclado
        Me.lciTeclado.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciTeclado.Location = New System.Drawing.Point(0, 160)
        Me.lciTeclado.MaxSize = New System.Drawing.Size(288, 234)
        Me.lciTeclado.MinSize = New System.Drawing.Size(288, 234)
        Me.lciTeclado.Name = "lciTeclado"
        Me.lciTeclado.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 25, 10, 0)
        Me.lciTeclado.Size = New System.Drawing.Size(288, 332)
        Me.lciTeclado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTeclado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTeclado.TextVisible = False
        '
        'lciTxtOrigem
        '
        Me.lciTxtOrigem.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTxtOrigem.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciTxtOrigem.AppearanceItemCaption.Options.UseFont = True
        Me.lciTxtOrigem.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTxtOrigem.Control = Me.gwTxtOrigem
        Me.lciTxtOrigem.Location = New System.Drawing.Point(0, 0)
        Me.lciTxtOrigem.MaxSize = New System.Drawing.Size(0, 80)
        Me.lciTxtOrigem.MinSize = New System.Drawing.Size(104, 80)
        Me.lciTxtOrigem.Name = "lciTxtOrigem"
        Me.lciTxtOrigem.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 25, 0, 0)
        Me.lciTxtOrigem.Size = New System.Drawing.Size(288, 80)
        Me.lciTxtOrigem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtOrigem.Text = "Origem"
        Me.lciTxtOrigem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciTxtOrigem.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtOrigem.TextSize = New System.Drawing.Size(50, 20)
        Me.lciTxtOrigem.TextToControlDistance = 5
        '
        'lciTxtDestino
        '
        Me.lciTxtDestino.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTxtDestino.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciTxtDestino.AppearanceItemCaption.Options.UseFont = True
        Me.lciTxtDestino.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTxtDestino.Control = Me.gwTxtDestino
        Me.lciTxtDestino.Location = New System.Drawing.Point(0, 80)
        Me.lciTxtDestino.MaxSize = New System.Drawing.Size(0, 80)
        Me.lciTxtDestino.MinSize = New System.Drawing.Size(104, 80)
        Me.lciTxtDestino.Name = "lciTxtDestino"
        Me.lciTxtDestino.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 25, 0, 0)
        Me.lciTxtDestino.Size = New System.Drawing.Size(288, 80)
        Me.lciTxtDestino.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtDestino.Text = "Destino"
        Me.lciTxtDestino.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciTxtDestino.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtDestino.TextSize = New System.Drawing.Size(50, 20)
        Me.lciTxtDestino.TextToControlDistance = 5
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.Controls.Add(Me.btnDiminuir)
        Me.lcBaseRodape.Controls.Add(Me.btnAdicionar)
        Me.lcBaseRodape.Controls.Add(Me.btnTransferirTodos)
        Me.lcBaseRodape.Controls.Add(Me.btnConfirma)
        Me.lcBaseRodape.Controls.Add(Me.btnNovo)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 582)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(361, 278, 650, 400)
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcGrpBase
        Me.lcBaseRodape.Size = New System.Drawing.Size(1008, 80)
        Me.lcBaseRodape.TabIndex = 5
        Me.lcBaseRodape.Text = "LayoutControl1"
        '
        'btnDiminuir
        '
        Me.btnDiminuir.AllowFocus = False
        Me.btnDiminuir.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnDiminuir.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnDiminuir.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnDiminuir.Appearance.Options.UseBackColor = True
        Me.btnDiminuir.Appearance.Options.UseFont = True
        Me.btnDiminuir.Appearance.Options.UseForeColor = True
        Me.btnDiminuir.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnDiminuir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDiminuir.ImageOptions.Image = My.Resources.Resources.DiminuirPadrao32x32
        Me.btnDiminuir.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnDiminuir.ImageOptions.ImageToTextIndent = 7
        Me.btnDiminuir.Location = New System.Drawing.Point(586, 0)
        Me.btnDiminuir.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnDiminuir.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnDiminuir.Name = "btnDiminuir"
        Me.btnDiminuir.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnDiminuir.Size = New System.Drawing.Size(70, 80)
        Me.btnDiminuir.TabIndex = 8
        Me.btnDiminuir.Text = "Diminuir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(-)"
        '
        'btnAdicionar
        '
        Me.btnAdicionar.AllowFocus = False
        Me.btnAdicionar.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnAdicionar.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnAdicionar.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnAdicionar.Appearance.Options.UseBackColor = True
        Me.btnAdicionar.Appearance.Options.UseFont = True
        Me.btnAdicionar.Appearance.Options.UseForeColor = True
        Me.btnAdicionar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnAdicionar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdicionar.ImageOptions.Image = My.Resources.Resources.AdicionarPadrao32x32
        Me.btnAdicionar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnAdicionar.ImageOptions.ImageToTextIndent = 7
        Me.btnAdicionar.Location = New System.Drawing.Point(516, 0)
        Me.btnAdicionar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnAdicionar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnAdicionar.Name = "btnAdicionar"
        Me.btnAdicionar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnAdicionar.Size = New System.Drawing.Size(70, 80)
        Me.btnAdicionar.TabIndex = 7
        Me.btnAdicionar.Text = "Adicionar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(+)"
        '
        'btnTransferirTodos
        '
        Me.btnTransferirTodos.AllowFocus = False
        Me.btnTransferirTodos.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnTransferirTodos.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnTransferirTodos.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnTransferirTodos.Appearance.Options.UseBackColor = True
        Me.btnTransferirTodos.Appearance.Options.UseFont = True
        Me.btnTransferirTodos.Appearance.Options.UseForeColor = True
        Me.btnTransferirTodos.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnTransferirTodos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTransferirTodos.ImageOptions.Image = My.Resources.Resources.TransferirTodosPadrao32x32
        Me.btnTransferirTodos.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnTransferirTodos.ImageOptions.ImageToTextIndent = 7
        Me.btnTransferirTodos.Location = New System.Drawing.Point(446, 0)
        Me.btnTransferirTodos.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnTransferirTodos.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnTransferirTodos.Name = "btnTransferirTodos"
        Me.btnTransferirTodos.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnTransferirTodos.Size = New System.Drawing.Size(70, 80)
        Me.btnTransferirTodos.TabIndex = 6
        Me.btnTransferirTodos.Text = "Transferir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todos(F9)"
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
        Me.btnConfirma.Location = New System.Drawing.Point(376, 0)
        Me.btnConfirma.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnConfirma.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnConfirma.Name = "btnConfirma"
        Me.btnConfirma.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnConfirma.Size = New System.Drawing.Size(70, 80)
        Me.btnConfirma.TabIndex = 5
        Me.btnConfirma.Text = "Confirma" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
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
        Me.btnNovo.Location = New System.Drawing.Point(306, 0)
        Me.btnNovo.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnNovo.Size = New System.Drawing.Size(70, 80)
        Me.btnNovo.TabIndex = 4
        Me.btnNovo.Text = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lcGrpBase
        '
        Me.lcGrpBase.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcGrpBase.AppearanceGroup.Options.UseBackColor = True
        Me.lcGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBase.GroupBordersVisible = False
        Me.lcGrpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.espacoEsquerdo, Me.EmptySpaceItem2})
        Me.lcGrpBase.Name = "Root"
        Me.lcGrpBase.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcGrpBase.Size = New System.Drawing.Size(1008, 80)
        Me.lcGrpBase.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnNovo
        Me.LayoutControlItem1.Location = New System.Drawing.Point(306, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Tag = "btn"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnConfirma
        Me.LayoutControlItem2.Location = New System.Drawing.Point(376, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Tag = "btn"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnTransferirTodos
        Me.LayoutControlItem4.Location = New System.Drawing.Point(446, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Tag = "btn"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnAdicionar
        Me.LayoutControlItem5.Location = New System.Drawing.Point(516, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Tag = "btn"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnDiminuir
        Me.LayoutControlItem6.Location = New System.Drawing.Point(586, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Tag = "btn"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'espacoEsquerdo
        '
        Me.espacoEsquerdo.AllowHotTrack = False
        Me.espacoEsquerdo.Location = New System.Drawing.Point(0, 0)
        Me.espacoEsquerdo.MinSize = New System.Drawing.Size(1, 24)
        Me.espacoEsquerdo.Name = "espacoEsquerdo"
        Me.espacoEsquerdo.Size = New System.Drawing.Size(306, 80)
        Me.espacoEsquerdo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.espacoEsquerdo.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(656, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(1, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(352, 80)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcBaseCabecalho
        '
        Me.lcBaseCabecalho.AllowCustomization = False
        Me.lcBaseCabecalho.Controls.Add(Me.btnFechar)
        Me.lcBaseCabecalho.Controls.Add(Me.gwLblTitulo)
        Me.lcBaseCabecalho.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseCabecalho.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseCabecalho.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.Name = "lcBaseCabecalho"
        Me.lcBaseCabecalho.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseCabecalho.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseCabecalho.Root = Me.lcBaseGrpcabecalho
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
        'gwLblTitulo
        '
        Me.gwLblTitulo.BackColor = System.Drawing.Color.White
        Me.gwLblTitulo.Location = New System.Drawing.Point(0, 0)
        Me.gwLblTitulo.Name = "gwLblTitulo"
        Me.gwLblTitulo.Size = New System.Drawing.Size(938, 80)
        Me.gwLblTitulo.TabIndex = 4
        '
        'lcBaseGrpcabecalho
        '
        Me.lcBaseGrpcabecalho.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcBaseGrpcabecalho.GroupBordersVisible = False
        Me.lcBaseGrpcabecalho.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.lciBtnFechar})
        Me.lcBaseGrpcabecalho.Name = "lcBaseGrpcabecalho"
        Me.lcBaseGrpcabecalho.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcBaseGrpcabecalho.Size = New System.Drawing.Size(1008, 80)
        Me.lcBaseGrpcabecalho.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.gwLblTitulo
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(938, 80)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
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
        'frm_transferncia
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 662)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseCabecalho)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_transferncia"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transferência"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtOrigem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtDestino, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEsquerdo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseCabecalho.ResumeLayout(False)
        CType(Me.lcBaseGrpcabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents pcTeclado As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grdControlProdutos As DevExpress.XtraGrid.GridControl
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTeclado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tvProdutos As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents codigo_produto As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents descricao_produto As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents unidade_venda As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents valor_unitario As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents quantidade As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents quantidade_texto As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tipo_produto As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents motivo_exclusao As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents principal_id As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnNovo As GwContoles.GwBotoesRodape
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnDiminuir As GwContoles.GwBotoesRodape
    Friend WithEvents btnAdicionar As GwContoles.GwBotoesRodape
    Friend WithEvents btnTransferirTodos As GwContoles.GwBotoesRodape
    Friend WithEvents btnConfirma As GwContoles.GwBotoesRodape
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents espacoEsquerdo As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcBaseCabecalho As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcBaseGrpcabecalho As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents gwLblTitulo As GwTituloSuperiorBranco
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFechar As GwBotaoMenuFechar
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gwTxtDestino As GwTextComLinha
    Friend WithEvents gwTxtOrigem As GwTextComLinha
    Friend WithEvents lciTxtOrigem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTxtDestino As DevExpress.XtraLayout.LayoutControlItem
End Class
