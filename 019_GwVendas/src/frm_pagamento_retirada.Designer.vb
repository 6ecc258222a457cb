<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pagamento_retirada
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
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_pagamento_retirada))
        Dim ContextButton1 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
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
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement6 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement7 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement8 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.datahora = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.valor = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.descricao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.nome_operador = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.setor = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.forma_pagamento = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.btnExcluir = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblRetiradas = New DevExpress.XtraEditors.LabelControl()
        Me.lblPagamentos = New DevExpress.XtraEditors.LabelControl()
        Me.txtValor = New GwContoles.GwTextComLinha()
        Me.cboOperacao = New GwContoles.GwComboComLinha()
        Me.cboFormaPagamento = New GwContoles.GwComboComLinha()
        Me.txtMotivo = New GwContoles.GwTextComLinha()
        Me.pcTeclado = New DevExpress.XtraEditors.PanelControl()
        Me.grdControlPagamento = New DevExpress.XtraGrid.GridControl()
        Me.tvPagamento = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGrid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTeclado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMotivoNew = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFormaPagamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciOperacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciValor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPagamentos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciRetiradas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTotal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnNovo = New GwContoles.GwBotoesRodape()
        Me.btnImprimirNew = New GwContoles.GwBotoesRodape()
        Me.btnGravarNew = New GwContoles.GwBotoesRodape()
        Me.lcgRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnGravar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnImprimir = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnNovo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New GwFormControles.GwBotaoMenuFechar()
        Me.tituloForm = New GwFormControles.GwTituloSuperiorBranco()
        Me.lcgTitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFechar = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPagamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvPagamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMotivoNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFormaPagamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOperacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciValor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPagamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRetiradas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnGravar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnImprimir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseTitulo.SuspendLayout()
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'datahora
        '
        Me.datahora.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.datahora.FieldName = "datahora"
        Me.datahora.Name = "datahora"
        Me.datahora.Visible = True
        Me.datahora.VisibleIndex = 0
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
        'descricao
        '
        Me.descricao.FieldName = "descricao"
        Me.descricao.Name = "descricao"
        Me.descricao.Visible = True
        Me.descricao.VisibleIndex = 3
        '
        'nome_operador
        '
        Me.nome_operador.FieldName = "nome_operador"
        Me.nome_operador.Name = "nome_operador"
        Me.nome_operador.Visible = True
        Me.nome_operador.VisibleIndex = 1
        '
        'setor
        '
        Me.setor.FieldName = "setor"
        Me.setor.Name = "setor"
        Me.setor.Visible = True
        Me.setor.VisibleIndex = 4
        '
        'forma_pagamento
        '
        Me.forma_pagamento.FieldName = "forma_pagamento"
        Me.forma_pagamento.Name = "forma_pagamento"
        Me.forma_pagamento.Visible = True
        Me.forma_pagamento.VisibleIndex = 5
        '
        'btnExcluir
        '
        Me.btnExcluir.FieldName = "btnExcluir"
        Me.btnExcluir.ImageOptions.Image = CType(resources.GetObject("btnExcluir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.Visible = True
        Me.btnExcluir.VisibleIndex = 6
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.lblTotal)
        Me.lcBase.Controls.Add(Me.lblRetiradas)
        Me.lcBase.Controls.Add(Me.lblPagamentos)
        Me.lcBase.Controls.Add(Me.txtValor)
        Me.lcBase.Controls.Add(Me.cboOperacao)
        Me.lcBase.Controls.Add(Me.cboFormaPagamento)
        Me.lcBase.Controls.Add(Me.txtMotivo)
        Me.lcBase.Controls.Add(Me.pcTeclado)
        Me.lcBase.Controls.Add(Me.grdControlPagamento)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(912, 386, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1024, 608)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'lblTotal
        '
        Me.lblTotal.Appearance.BackColor = System.Drawing.Color.Green
        Me.lblTotal.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.lblTotal.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTotal.Appearance.Options.UseBackColor = True
        Me.lblTotal.Appearance.Options.UseFont = True
        Me.lblTotal.Appearance.Options.UseForeColor = True
        Me.lblTotal.Appearance.Options.UseTextOptions = True
        Me.lblTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotal.Location = New System.Drawing.Point(400, 556)
        Me.lblTotal.MaximumSize = New System.Drawing.Size(190, 0)
        Me.lblTotal.MinimumSize = New System.Drawing.Size(190, 0)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(190, 40)
        Me.lblTotal.TabIndex = 16
        Me.lblTotal.Text = "0,00"
        '
        'lblRetiradas
        '
        Me.lblRetiradas.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRetiradas.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRetiradas.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblRetiradas.Appearance.Options.UseBackColor = True
        Me.lblRetiradas.Appearance.Options.UseFont = True
        Me.lblRetiradas.Appearance.Options.UseForeColor = True
        Me.lblRetiradas.Appearance.Options.UseTextOptions = True
        Me.lblRetiradas.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblRetiradas.Location = New System.Drawing.Point(206, 556)
        Me.lblRetiradas.Name = "lblRetiradas"
        Me.lblRetiradas.Size = New System.Drawing.Size(190, 40)
        Me.lblRetiradas.TabIndex = 15
        Me.lblRetiradas.Text = "0,00"
        '
        'lblPagamentos
        '
        Me.lblPagamentos.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPagamentos.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPagamentos.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblPagamentos.Appearance.Options.UseBackColor = True
        Me.lblPagamentos.Appearance.Options.UseFont = True
        Me.lblPagamentos.Appearance.Options.UseForeColor = True
        Me.lblPagamentos.Appearance.Options.UseTextOptions = True
        Me.lblPagamentos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblPagamentos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblPagamentos.Location = New System.Drawing.Point(12, 556)
        Me.lblPagamentos.Name = "lblPagamentos"
        Me.lblPagamentos.Size = New System.Drawing.Size(190, 40)
        Me.lblPagamentos.TabIndex = 14
        Me.lblPagamentos.Text = "0,00"
        '
        'txtValor
        '
        Me.txtValor.BackColor = System.Drawing.Color.White
        Me.txtValor.Location = New System.Drawing.Point(569, 96)
        Me.txtValor.Margin = New System.Windows.Forms.Padding(0)
        Me.txtValor.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtValor.MinimumSize = New System.Drawing.Size(50, 50)
        Me.txtValor.Name = "txtValor"
        Me.txtValor.Size = New System.Drawing.Size(445, 50)
        Me.txtValor.TabIndex = 13
        '
        'cboOperacao
        '
        Me.cboOperacao.Location = New System.Drawing.Point(322, 96)
        Me.cboOperacao.Margin = New System.Windows.Forms.Padding(0)
        Me.cboOperacao.MaximumSize = New System.Drawing.Size(0, 50)
        Me.cboOperacao.MinimumSize = New System.Drawing.Size(50, 50)
        Me.cboOperacao.Name = "cboOperacao"
        Me.cboOperacao.Size = New System.Drawing.Size(247, 50)
        Me.cboOperacao.TabIndex = 12
        '
        'cboFormaPagamento
        '
        Me.cboFormaPagamento.Location = New System.Drawing.Point(10, 96)
        Me.cboFormaPagamento.Margin = New System.Windows.Forms.Padding(0)
        Me.cboFormaPagamento.MaximumSize = New System.Drawing.Size(0, 50)
        Me.cboFormaPagamento.MinimumSize = New System.Drawing.Size(50, 50)
        Me.cboFormaPagamento.Name = "cboFormaPagamento"
        Me.cboFormaPagamento.Size = New System.Drawing.Size(312, 50)
        Me.cboFormaPagamento.TabIndex = 11
        '
        'txtMotivo
        '
        Me.txtMotivo.BackColor = System.Drawing.Color.White
        Me.txtMotivo.Location = New System.Drawing.Point(10, 28)
        Me.txtMotivo.Margin = New System.Windows.Forms.Padding(0)
        Me.txtMotivo.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtMotivo.MinimumSize = New System.Drawing.Size(50, 50)
        Me.txtMotivo.Name = "txtMotivo"
        Me.txtMotivo.Size = New System.Drawing.Size(1004, 50)
        Me.txtMotivo.TabIndex = 10
        '
        'pcTeclado
        '
        Me.pcTeclado.Location = New System.Drawing.Point(110, 148)
        Me.pcTeclado.Name = "pcTeclado"
        Me.pcTeclado.Size = New System.Drawing.Size(804, 222)
        Me.pcTeclado.TabIndex = 9
        '
        'grdControlPagamento
        '
        Me.grdControlPagamento.Location = New System.Drawing.Point(12, 374)
        Me.grdControlPagamento.MainView = Me.tvPagamento
        Me.grdControlPagamento.Name = "grdControlPagamento"
        Me.grdControlPagamento.Size = New System.Drawing.Size(1000, 162)
        Me.grdControlPagamento.TabIndex = 4
        Me.grdControlPagamento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvPagamento})
        '
        'tvPagamento
        '
        Me.tvPagamento.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.datahora, Me.nome_operador, Me.valor, Me.descricao, Me.setor, Me.forma_pagamento, Me.btnExcluir})
        ContextButton1.AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Far
        ContextButton1.Id = New System.Guid("5b93c2c3-9688-4145-8d61-b5a7b1b4651d")
        ContextButton1.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ContextButton1.Name = "btnExcluir"
        ContextButton1.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        ContextButton1.Visibility = DevExpress.Utils.ContextItemVisibility.Visible
        Me.tvPagamento.ContextButtons.Add(ContextButton1)
        Me.tvPagamento.GridControl = Me.grdControlPagamento
        Me.tvPagamento.Name = "tvPagamento"
        Me.tvPagamento.OptionsTiles.ColumnCount = 1
        Me.tvPagamento.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(1, 0, 0, 16)
        Me.tvPagamento.OptionsTiles.IndentBetweenGroups = 0
        Me.tvPagamento.OptionsTiles.IndentBetweenItems = 6
        Me.tvPagamento.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
        Me.tvPagamento.OptionsTiles.ItemSize = New System.Drawing.Size(450, 84)
        Me.tvPagamento.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Table
        Me.tvPagamento.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvPagamento.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.tvPagamento.OptionsTiles.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollBar
        TableColumnDefinition1.Length.Value = 9.0R
        TableColumnDefinition2.Length.Value = 408.0R
        TableColumnDefinition3.Length.Value = 33.0R
        Me.tvPagamento.TileColumns.Add(TableColumnDefinition1)
        Me.tvPagamento.TileColumns.Add(TableColumnDefinition2)
        Me.tvPagamento.TileColumns.Add(TableColumnDefinition3)
        TableRowDefinition1.Length.Value = 30.0R
        TableRowDefinition2.Length.Value = 38.0R
        Me.tvPagamento.TileRows.Add(TableRowDefinition1)
        Me.tvPagamento.TileRows.Add(TableRowDefinition2)
        TableSpan1.RowSpan = 2
        Me.tvPagamento.TileSpans.Add(TableSpan1)
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.datahora
        TileViewItemElement1.ColumnIndex = 1
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.Text = "datahora"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Column = Me.valor
        TileViewItemElement2.ColumnIndex = 1
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement2.Text = "valor"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement3.Appearance.Normal.Options.UseFont = True
        TileViewItemElement3.Column = Me.descricao
        TileViewItemElement3.ColumnIndex = 1
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement3.RowIndex = 1
        TileViewItemElement3.Text = "descricao"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement4.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement4.Appearance.Normal.Options.UseFont = True
        TileViewItemElement4.Column = Me.nome_operador
        TileViewItemElement4.ColumnIndex = 1
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement4.RowIndex = 1
        TileViewItemElement4.Text = "nome_operador"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement5.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement5.Appearance.Normal.Options.UseFont = True
        TileViewItemElement5.Column = Me.setor
        TileViewItemElement5.ColumnIndex = 1
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement5.RowIndex = 1
        TileViewItemElement5.Text = "setor"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement6.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement6.Appearance.Normal.Options.UseFont = True
        TileViewItemElement6.Column = Me.forma_pagamento
        TileViewItemElement6.ColumnIndex = 1
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement6.RowIndex = 1
        TileViewItemElement6.Text = "forma_pagamento"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileViewItemElement7.Column = Me.btnExcluir
        TileViewItemElement7.ColumnIndex = 2
        TileViewItemElement7.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        TileViewItemElement7.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement7.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScale
        TileViewItemElement7.ImageVisible = False
        TileViewItemElement7.Text = "btnExcluir"
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement7.TextVisible = False
        TileViewItemElement8.ImageOptions.Image = My.Resources.Resources.BarraAzul
        TileViewItemElement8.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement8.Text = "element1"
        TileViewItemElement8.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.TextVisible = False
        Me.tvPagamento.TileTemplate.Add(TileViewItemElement1)
        Me.tvPagamento.TileTemplate.Add(TileViewItemElement2)
        Me.tvPagamento.TileTemplate.Add(TileViewItemElement3)
        Me.tvPagamento.TileTemplate.Add(TileViewItemElement4)
        Me.tvPagamento.TileTemplate.Add(TileViewItemElement5)
        Me.tvPagamento.TileTemplate.Add(TileViewItemElement6)
        Me.tvPagamento.TileTemplate.Add(TileViewItemElement7)
        Me.tvPagamento.TileTemplate.Add(TileViewItemElement8)
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGrid, Me.lciTeclado, Me.lciMotivoNew, Me.lciFormaPagamento, Me.lciOperacao, Me.lciValor, Me.lciPagamentos, Me.lciRetiradas, Me.lciTotal})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(1024, 608)
        Me.lcgBase.TextVisible = False
        '
        'lciGrid
        '
        Me.lciGrid.Control = Me.grdControlPagamento
        Me.lciGrid.Location = New System.Drawing.Point(0, 362)
        Me.lciGrid.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGrid.Name = "lciGrid"
        Me.lciGrid.Size = New System.Drawing.Size(1004, 166)
        Me.lciGrid.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrid.TextVisible = False
        '
        'lciTeclado
        '
        Me.lciTeclado.Control = Me.pcTeclado
        Me.lciTeclado.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciTeclado.Location = New System.Drawing.Point(0, 136)
        Me.lciTeclado.MaxSize = New System.Drawing.Size(808, 226)
        Me.lciTeclado.MinSize = New System.Drawing.Size(808, 226)
        Me.lciTeclado.Name = "lciTeclado"
        Me.lciTeclado.Size = New System.Drawing.Size(1004, 226)
        Me.lciTeclado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTeclado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTeclado.TextVisible = False
        '
        'lciMotivoNew
        '
        Me.lciMotivoNew.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciMotivoNew.AppearanceItemCaption.Options.UseFont = True
        Me.lciMotivoNew.Control = Me.txtMotivo
        Me.lciMotivoNew.Location = New System.Drawing.Point(0, 0)
        Me.lciMotivoNew.MaxSize = New System.Drawing.Size(0, 68)
        Me.lciMotivoNew.MinSize = New System.Drawing.Size(178, 68)
        Me.lciMotivoNew.Name = "lciMotivoNew"
        Me.lciMotivoNew.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciMotivoNew.Size = New System.Drawing.Size(1004, 68)
        Me.lciMotivoNew.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMotivoNew.Text = "Motivo"
        Me.lciMotivoNew.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciMotivoNew.TextSize = New System.Drawing.Size(121, 15)
        '
        'lciFormaPagamento
        '
        Me.lciFormaPagamento.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciFormaPagamento.AppearanceItemCaption.Options.UseFont = True
        Me.lciFormaPagamento.Control = Me.cboFormaPagamento
        Me.lciFormaPagamento.Location = New System.Drawing.Point(0, 68)
        Me.lciFormaPagamento.MaxSize = New System.Drawing.Size(0, 68)
        Me.lciFormaPagamento.MinSize = New System.Drawing.Size(178, 68)
        Me.lciFormaPagamento.Name = "lciFormaPagamento"
        Me.lciFormaPagamento.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciFormaPagamento.Size = New System.Drawing.Size(312, 68)
        Me.lciFormaPagamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFormaPagamento.Text = "Forma de Pagamento"
        Me.lciFormaPagamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFormaPagamento.TextSize = New System.Drawing.Size(121, 15)
        '
        'lciOperacao
        '
        Me.lciOperacao.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciOperacao.AppearanceItemCaption.Options.UseFont = True
        Me.lciOperacao.Control = Me.cboOperacao
        Me.lciOperacao.Location = New System.Drawing.Point(312, 68)
        Me.lciOperacao.MaxSize = New System.Drawing.Size(0, 68)
        Me.lciOperacao.MinSize = New System.Drawing.Size(1, 68)
        Me.lciOperacao.Name = "lciOperacao"
        Me.lciOperacao.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciOperacao.Size = New System.Drawing.Size(247, 68)
        Me.lciOperacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOperacao.Text = "Operação"
        Me.lciOperacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciOperacao.TextSize = New System.Drawing.Size(121, 15)
        '
        'lciValor
        '
        Me.lciValor.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciValor.AppearanceItemCaption.Options.UseFont = True
        Me.lciValor.Control = Me.txtValor
        Me.lciValor.Location = New System.Drawing.Point(559, 68)
        Me.lciValor.MaxSize = New System.Drawing.Size(0, 68)
        Me.lciValor.MinSize = New System.Drawing.Size(1, 68)
        Me.lciValor.Name = "lciValor"
        Me.lciValor.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciValor.Size = New System.Drawing.Size(445, 68)
        Me.lciValor.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciValor.Text = "Valor"
        Me.lciValor.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciValor.TextSize = New System.Drawing.Size(121, 15)
        '
        'lciPagamentos
        '
        Me.lciPagamentos.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciPagamentos.AppearanceItemCaption.Options.UseFont = True
        Me.lciPagamentos.Control = Me.lblPagamentos
        Me.lciPagamentos.Location = New System.Drawing.Point(0, 528)
        Me.lciPagamentos.MaxSize = New System.Drawing.Size(194, 60)
        Me.lciPagamentos.MinSize = New System.Drawing.Size(194, 60)
        Me.lciPagamentos.Name = "lciPagamentos"
        Me.lciPagamentos.Size = New System.Drawing.Size(194, 60)
        Me.lciPagamentos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPagamentos.Text = "Pagamentos"
        Me.lciPagamentos.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPagamentos.TextSize = New System.Drawing.Size(121, 13)
        '
        'lciRetiradas
        '
        Me.lciRetiradas.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciRetiradas.AppearanceItemCaption.Options.UseFont = True
        Me.lciRetiradas.Control = Me.lblRetiradas
        Me.lciRetiradas.Location = New System.Drawing.Point(194, 528)
        Me.lciRetiradas.MaxSize = New System.Drawing.Size(194, 60)
        Me.lciRetiradas.MinSize = New System.Drawing.Size(194, 17)
        Me.lciRetiradas.Name = "lciRetiradas"
        Me.lciRetiradas.Size = New System.Drawing.Size(194, 60)
        Me.lciRetiradas.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciRetiradas.Text = "Retiradas"
        Me.lciRetiradas.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciRetiradas.TextSize = New System.Drawing.Size(121, 13)
        '
        'lciTotal
        '
        Me.lciTotal.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTotal.AppearanceItemCaption.Options.UseFont = True
        Me.lciTotal.Control = Me.lblTotal
        Me.lciTotal.Location = New System.Drawing.Point(388, 528)
        Me.lciTotal.MaxSize = New System.Drawing.Size(0, 60)
        Me.lciTotal.MinSize = New System.Drawing.Size(70, 17)
        Me.lciTotal.Name = "lciTotal"
        Me.lciTotal.Size = New System.Drawing.Size(616, 60)
        Me.lciTotal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTotal.Text = "Total"
        Me.lciTotal.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTotal.TextSize = New System.Drawing.Size(121, 13)
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcBaseRodape.Controls.Add(Me.btnNovo)
        Me.lcBaseRodape.Controls.Add(Me.btnImprimirNew)
        Me.lcBaseRodape.Controls.Add(Me.btnGravarNew)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 688)
        Me.lcBaseRodape.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1055, 383, 650, 400)
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcgRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(1024, 80)
        Me.lcBaseRodape.TabIndex = 5
        Me.lcBaseRodape.Text = "LayoutControl1"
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
        Me.btnNovo.Location = New System.Drawing.Point(443, 0)
        Me.btnNovo.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnNovo.Size = New System.Drawing.Size(70, 80)
        Me.btnNovo.TabIndex = 6
        Me.btnNovo.Text = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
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
        Me.btnImprimirNew.Location = New System.Drawing.Point(583, 0)
        Me.btnImprimirNew.Margin = New System.Windows.Forms.Padding(0)
        Me.btnImprimirNew.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnImprimirNew.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnImprimirNew.Name = "btnImprimirNew"
        Me.btnImprimirNew.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnImprimirNew.Size = New System.Drawing.Size(70, 80)
        Me.btnImprimirNew.TabIndex = 5
        Me.btnImprimirNew.Text = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+I)"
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
        Me.btnGravarNew.ImageOptions.Image = My.Resources.Resources.finalizaPadrao32x32
        Me.btnGravarNew.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnGravarNew.ImageOptions.ImageToTextIndent = 7
        Me.btnGravarNew.Location = New System.Drawing.Point(513, 0)
        Me.btnGravarNew.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnGravarNew.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnGravarNew.Name = "btnGravarNew"
        Me.btnGravarNew.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnGravarNew.Size = New System.Drawing.Size(70, 80)
        Me.btnGravarNew.TabIndex = 4
        Me.btnGravarNew.Text = "Gravar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        '
        'lcgRodape
        '
        Me.lcgRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgRodape.GroupBordersVisible = False
        Me.lcgRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.lciBtnGravar, Me.lciBtnImprimir, Me.lciBtnNovo})
        Me.lcgRodape.Name = "Root"
        Me.lcgRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgRodape.Size = New System.Drawing.Size(1024, 80)
        Me.lcgRodape.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(443, 80)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(653, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(371, 80)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnGravar
        '
        Me.lciBtnGravar.Control = Me.btnGravarNew
        Me.lciBtnGravar.Location = New System.Drawing.Point(513, 0)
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
        'lciBtnImprimir
        '
        Me.lciBtnImprimir.Control = Me.btnImprimirNew
        Me.lciBtnImprimir.Location = New System.Drawing.Point(583, 0)
        Me.lciBtnImprimir.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnImprimir.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnImprimir.Name = "lciBtnImprimir"
        Me.lciBtnImprimir.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnImprimir.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnImprimir.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnImprimir.Tag = "btn"
        Me.lciBtnImprimir.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnImprimir.TextVisible = False
        '
        'lciBtnNovo
        '
        Me.lciBtnNovo.Control = Me.btnNovo
        Me.lciBtnNovo.Location = New System.Drawing.Point(443, 0)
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
        Me.lcBaseTitulo.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1071, 0, 650, 400)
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
        Me.lcgTitulo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTitulo, Me.lciFechar})
        Me.lcgTitulo.Name = "Root"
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
        'lciFechar
        '
        Me.lciFechar.Control = Me.btnFechar
        Me.lciFechar.Location = New System.Drawing.Point(954, 0)
        Me.lciFechar.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciFechar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciFechar.Name = "lciFechar"
        Me.lciFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciFechar.Size = New System.Drawing.Size(70, 80)
        Me.lciFechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFechar.TextVisible = False
        '
        'frm_pagamento_retirada
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseTitulo)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_pagamento_retirada"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Controle de Pagamento / Retirada"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPagamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvPagamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMotivoNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFormaPagamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOperacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciValor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPagamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRetiradas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnGravar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnImprimir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseTitulo.ResumeLayout(False)
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFechar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlPagamento As DevExpress.XtraGrid.GridControl
    Friend WithEvents lciGrid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcTeclado As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lciTeclado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tvPagamento As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents datahora As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents nome_operador As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents valor As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents descricao As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents setor As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents forma_pagamento As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents btnExcluir As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnGravarNew As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnGravar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnImprimirNew As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnImprimir As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseTitulo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btnFechar As GwFormControles.GwBotaoMenuFechar
    Friend WithEvents tituloForm As GwFormControles.GwTituloSuperiorBranco
    Friend WithEvents lcgTitulo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtMotivo As GwContoles.GwTextComLinha
    Friend WithEvents lciMotivoNew As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtValor As GwContoles.GwTextComLinha
    Friend WithEvents cboOperacao As GwContoles.GwComboComLinha
    Friend WithEvents cboFormaPagamento As GwContoles.GwComboComLinha
    Friend WithEvents lciFormaPagamento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciOperacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciValor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnNovo As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnNovo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblPagamentos As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciPagamentos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblRetiradas As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciRetiradas As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciTotal As DevExpress.XtraLayout.LayoutControlItem
End Class
