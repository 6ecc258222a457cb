<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_bloquear_cartao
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
    'Pode ser modificado utilizando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition3 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan1 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement6 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement7 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement8 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.motivo_bloqueio = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.numero_cartao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.nome_operador = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.datahora = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.nome_gerente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.total = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.servico = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.total_servico = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.gwTxtCartao = New GwVendas.GwTextComLinha()
        Me.grdControlCartao = New DevExpress.XtraGrid.GridControl()
        Me.tvCartao = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.pcTeclado = New DevExpress.XtraEditors.PanelControl()
        Me.optOpcao = New DevExpress.XtraEditors.RadioGroup()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciOpcao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTeclado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGridCartao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtCartao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnConsultaConsumo = New GwContoles.GwBotoesRodape()
        Me.btnImprimir = New GwContoles.GwBotoesRodape()
        Me.btnNovo = New GwContoles.GwBotoesRodape()
        Me.btnConfirma = New GwContoles.GwBotoesRodape()
        Me.lcBaseGrpRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.espacoEsquerdo = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcBaseCabecalho = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New GwFormControles.GwBotaoMenuFechar()
        Me.lblTitulo = New GwFormControles.GwTituloSuperiorBranco()
        Me.lcBaseGrpCabecalho = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciLblTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optOpcao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOpcao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGridCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcBaseGrpRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEsquerdo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseCabecalho.SuspendLayout()
        CType(Me.lcBaseGrpCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'motivo_bloqueio
        '
        Me.motivo_bloqueio.FieldName = "motivo_bloqueio"
        Me.motivo_bloqueio.Name = "motivo_bloqueio"
        Me.motivo_bloqueio.Visible = True
        Me.motivo_bloqueio.VisibleIndex = 4
        '
        'numero_cartao
        '
        Me.numero_cartao.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.numero_cartao.FieldName = "numero_cartao"
        Me.numero_cartao.Name = "numero_cartao"
        Me.numero_cartao.Visible = True
        Me.numero_cartao.VisibleIndex = 2
        '
        'nome_operador
        '
        Me.nome_operador.Caption = "Operador:"
        Me.nome_operador.FieldName = "nome_operador"
        Me.nome_operador.Name = "nome_operador"
        Me.nome_operador.Visible = True
        Me.nome_operador.VisibleIndex = 0
        '
        'datahora
        '
        Me.datahora.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.datahora.FieldName = "datahora"
        Me.datahora.Name = "datahora"
        Me.datahora.Visible = True
        Me.datahora.VisibleIndex = 1
        '
        'nome_gerente
        '
        Me.nome_gerente.FieldName = "nome_gerente"
        Me.nome_gerente.Name = "nome_gerente"
        Me.nome_gerente.Visible = True
        Me.nome_gerente.VisibleIndex = 3
        '
        'total
        '
        Me.total.DisplayFormat.FormatString = "{0:c2}"
        Me.total.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.total.FieldName = "total"
        Me.total.Name = "total"
        Me.total.Visible = True
        Me.total.VisibleIndex = 5
        '
        'servico
        '
        Me.servico.DisplayFormat.FormatString = "{0:c2}"
        Me.servico.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.servico.FieldName = "servico"
        Me.servico.Name = "servico"
        Me.servico.Visible = True
        Me.servico.VisibleIndex = 6
        '
        'total_servico
        '
        Me.total_servico.DisplayFormat.FormatString = "{0:c2}"
        Me.total_servico.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.total_servico.FieldName = "total_servico"
        Me.total_servico.Name = "total_servico"
        Me.total_servico.Visible = True
        Me.total_servico.VisibleIndex = 7
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.gwTxtCartao)
        Me.lcBase.Controls.Add(Me.grdControlCartao)
        Me.lcBase.Controls.Add(Me.pcTeclado)
        Me.lcBase.Controls.Add(Me.optOpcao)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(802, 318, 650, 400))
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(642, 570)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'gwTxtCartao
        '
        Me.gwTxtCartao.BackColor = System.Drawing.Color.White
        Me.gwTxtCartao.Location = New System.Drawing.Point(25, 33)
        Me.gwTxtCartao.Margin = New System.Windows.Forms.Padding(0)
        Me.gwTxtCartao.MaximumSize = New System.Drawing.Size(0, 50)
        Me.gwTxtCartao.MinimumSize = New System.Drawing.Size(50, 50)
        Me.gwTxtCartao.Name = "gwTxtCartao"
        Me.gwTxtCartao.Size = New System.Drawing.Size(238, 50)
        Me.gwTxtCartao.TabIndex = 4
        '
        'grdControlCartao
        '
        Me.grdControlCartao.Location = New System.Drawing.Point(290, 12)
        Me.grdControlCartao.MainView = Me.tvCartao
        Me.grdControlCartao.Name = "grdControlCartao"
        Me.grdControlCartao.Size = New System.Drawing.Size(350, 556)
        Me.grdControlCartao.TabIndex = 2
        Me.grdControlCartao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvCartao})
        '
        'tvCartao
        '
        Me.tvCartao.Appearance.EmptySpace.BackColor = System.Drawing.Color.White
        Me.tvCartao.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tvCartao.Appearance.ItemFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tvCartao.Appearance.ItemFocused.Options.UseBackColor = True
        Me.tvCartao.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.nome_operador, Me.datahora, Me.numero_cartao, Me.nome_gerente, Me.motivo_bloqueio, Me.total, Me.servico, Me.total_servico})
        Me.tvCartao.GridControl = Me.grdControlCartao
        Me.tvCartao.Name = "tvCartao"
        Me.tvCartao.OptionsTiles.ItemSize = New System.Drawing.Size(416, 132)
        Me.tvCartao.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Table
        Me.tvCartao.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvCartao.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.tvCartao.TileColumns.Add(TableColumnDefinition1)
        Me.tvCartao.TileColumns.Add(TableColumnDefinition2)
        TableRowDefinition1.Length.Value = 42.0R
        TableRowDefinition2.Length.Value = 34.0R
        TableRowDefinition3.Length.Value = 28.0R
        Me.tvCartao.TileRows.Add(TableRowDefinition1)
        Me.tvCartao.TileRows.Add(TableRowDefinition2)
        Me.tvCartao.TileRows.Add(TableRowDefinition3)
        TableSpan1.ColumnSpan = 2
        TableSpan1.RowIndex = 2
        Me.tvCartao.TileSpans.Add(TableSpan1)
        TileViewItemElement1.Column = Me.motivo_bloqueio
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.RowIndex = 2
        TileViewItemElement1.Text = "motivo_bloqueio"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Column = Me.numero_cartao
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement2.Text = "numero_cartao"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.Column = Me.nome_operador
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement3.RowIndex = 1
        TileViewItemElement3.Text = "nome_operador"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement4.Column = Me.datahora
        TileViewItemElement4.ColumnIndex = 1
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement4.RowIndex = 1
        TileViewItemElement4.Text = "datahora"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement5.Column = Me.nome_gerente
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement5.RowIndex = 1
        TileViewItemElement5.Text = "nome_gerente"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement6.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement6.Appearance.Normal.Options.UseFont = True
        TileViewItemElement6.Column = Me.total
        TileViewItemElement6.ColumnIndex = 1
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement6.Text = "total"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement7.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement7.Appearance.Normal.Options.UseFont = True
        TileViewItemElement7.Column = Me.servico
        TileViewItemElement7.ColumnIndex = 1
        TileViewItemElement7.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement7.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement7.Text = "servico"
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement8.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement8.Appearance.Normal.Options.UseFont = True
        TileViewItemElement8.Column = Me.total_servico
        TileViewItemElement8.ColumnIndex = 1
        TileViewItemElement8.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement8.Text = "total_servico"
        TileViewItemElement8.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        Me.tvCartao.TileTemplate.Add(TileViewItemElement1)
        Me.tvCartao.TileTemplate.Add(TileViewItemElement2)
        Me.tvCartao.TileTemplate.Add(TileViewItemElement3)
        Me.tvCartao.TileTemplate.Add(TileViewItemElement4)
        Me.tvCartao.TileTemplate.Add(TileViewItemElement5)
        Me.tvCartao.TileTemplate.Add(TileViewItemElement6)
        Me.tvCartao.TileTemplate.Add(TileViewItemElement7)
        Me.tvCartao.TileTemplate.Add(TileViewItemElement8)
        '
        'pcTeclado
        '
        Me.pcTeclado.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcTeclado.Location = New System.Drawing.Point(25, 199)
        Me.pcTeclado.Name = "pcTeclado"
        Me.pcTeclado.Size = New System.Drawing.Size(238, 224)
        Me.pcTeclado.TabIndex = 3
        '
        'optOpcao
        '
        Me.optOpcao.EnterMoveNextControl = True
        Me.optOpcao.Location = New System.Drawing.Point(25, 116)
        Me.optOpcao.Name = "optOpcao"
        Me.optOpcao.Properties.AllowFocused = False
        Me.optOpcao.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.optOpcao.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOpcao.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.optOpcao.Properties.Appearance.Options.UseBackColor = True
        Me.optOpcao.Properties.Appearance.Options.UseFont = True
        Me.optOpcao.Properties.Appearance.Options.UseForeColor = True
        Me.optOpcao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.optOpcao.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Bloquear"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Desbloquear")})
        Me.optOpcao.Properties.ItemsLayout = DevExpress.XtraEditors.RadioGroupItemsLayout.Column
        Me.optOpcao.Size = New System.Drawing.Size(214, 73)
        Me.optOpcao.TabIndex = 0
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciOpcao, Me.lciTeclado, Me.lciGridCartao, Me.lciTxtCartao})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 10, 0)
        Me.lcgBase.Size = New System.Drawing.Size(642, 570)
        Me.lcgBase.TextVisible = False
        '
        'lciOpcao
        '
        Me.lciOpcao.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciOpcao.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciOpcao.AppearanceItemCaption.Options.UseFont = True
        Me.lciOpcao.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciOpcao.Control = Me.optOpcao
        Me.lciOpcao.Location = New System.Drawing.Point(0, 83)
        Me.lciOpcao.MaxSize = New System.Drawing.Size(264, 96)
        Me.lciOpcao.MinSize = New System.Drawing.Size(264, 96)
        Me.lciOpcao.Name = "lciOpcao"
        Me.lciOpcao.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 25, 0, 0)
        Me.lciOpcao.Size = New System.Drawing.Size(288, 96)
        Me.lciOpcao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOpcao.Text = "Opção"
        Me.lciOpcao.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciOpcao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciOpcao.TextSize = New System.Drawing.Size(47, 18)
        Me.lciOpcao.TextToControlDistance = 5
        '
        'lciTeclado
        '
        Me.lciTeclado.Control = Me.pcTeclado
        Me.lciTeclado.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciTeclado.Location = New System.Drawing.Point(0, 179)
        Me.lciTeclado.MaxSize = New System.Drawing.Size(288, 234)
        Me.lciTeclado.MinSize = New System.Drawing.Size(288, 234)
        Me.lciTeclado.Name = "lciTeclado"
        Me.lciTeclado.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 25, 10, 0)
        Me.lciTeclado.Size = New System.Drawing.Size(288, 381)
        Me.lciTeclado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTeclado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTeclado.TextVisible = False
        '
        'lciGridCartao
        '
        Me.lciGridCartao.Control = Me.grdControlCartao
        Me.lciGridCartao.Location = New System.Drawing.Point(288, 0)
        Me.lciGridCartao.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGridCartao.Name = "lciGridCartao"
        Me.lciGridCartao.Size = New System.Drawing.Size(354, 560)
        Me.lciGridCartao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGridCartao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGridCartao.TextVisible = False
        '
        'lciTxtCartao
        '
        Me.lciTxtCartao.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTxtCartao.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciTxtCartao.AppearanceItemCaption.Options.UseFont = True
        Me.lciTxtCartao.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTxtCartao.Control = Me.gwTxtCartao
        Me.lciTxtCartao.Location = New System.Drawing.Point(0, 0)
        Me.lciTxtCartao.MaxSize = New System.Drawing.Size(0, 83)
        Me.lciTxtCartao.MinSize = New System.Drawing.Size(100, 83)
        Me.lciTxtCartao.Name = "lciTxtCartao"
        Me.lciTxtCartao.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 25, 0, 0)
        Me.lciTxtCartao.Size = New System.Drawing.Size(288, 83)
        Me.lciTxtCartao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtCartao.Text = "Cartão"
        Me.lciTxtCartao.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciTxtCartao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtCartao.TextSize = New System.Drawing.Size(47, 18)
        Me.lciTxtCartao.TextToControlDistance = 5
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.Controls.Add(Me.btnConsultaConsumo)
        Me.lcBaseRodape.Controls.Add(Me.btnImprimir)
        Me.lcBaseRodape.Controls.Add(Me.btnNovo)
        Me.lcBaseRodape.Controls.Add(Me.btnConfirma)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 650)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(689, 307, 650, 400))
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcBaseGrpRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(642, 80)
        Me.lcBaseRodape.TabIndex = 5
        Me.lcBaseRodape.Text = "LayoutControl1"
        '
        'btnConsultaConsumo
        '
        Me.btnConsultaConsumo.AllowFocus = False
        Me.btnConsultaConsumo.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnConsultaConsumo.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnConsultaConsumo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnConsultaConsumo.Appearance.Options.UseBackColor = True
        Me.btnConsultaConsumo.Appearance.Options.UseFont = True
        Me.btnConsultaConsumo.Appearance.Options.UseForeColor = True
        Me.btnConsultaConsumo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnConsultaConsumo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConsultaConsumo.ImageOptions.Image = My.Resources.Resources.ConsutarProdutosPadrao32x32
        Me.btnConsultaConsumo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnConsultaConsumo.ImageOptions.ImageToTextIndent = 7
        Me.btnConsultaConsumo.Location = New System.Drawing.Point(350, 0)
        Me.btnConsultaConsumo.MaximumSize = New System.Drawing.Size(80, 80)
        Me.btnConsultaConsumo.MinimumSize = New System.Drawing.Size(80, 80)
        Me.btnConsultaConsumo.Name = "btnConsultaConsumo"
        Me.btnConsultaConsumo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnConsultaConsumo.Size = New System.Drawing.Size(80, 80)
        Me.btnConsultaConsumo.TabIndex = 7
        Me.btnConsultaConsumo.Text = "Consulta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Consumo(F12)"
        '
        'btnImprimir
        '
        Me.btnImprimir.AllowFocus = False
        Me.btnImprimir.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnImprimir.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnImprimir.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnImprimir.Appearance.Options.UseBackColor = True
        Me.btnImprimir.Appearance.Options.UseFont = True
        Me.btnImprimir.Appearance.Options.UseForeColor = True
        Me.btnImprimir.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnImprimir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImprimir.ImageOptions.Image = My.Resources.Resources.ImprimirPadrao32x32
        Me.btnImprimir.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnImprimir.ImageOptions.ImageToTextIndent = 7
        Me.btnImprimir.Location = New System.Drawing.Point(280, 0)
        Me.btnImprimir.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnImprimir.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnImprimir.Size = New System.Drawing.Size(70, 80)
        Me.btnImprimir.TabIndex = 6
        Me.btnImprimir.Text = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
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
        Me.btnNovo.Location = New System.Drawing.Point(140, 0)
        Me.btnNovo.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnNovo.Size = New System.Drawing.Size(70, 80)
        Me.btnNovo.TabIndex = 5
        Me.btnNovo.Text = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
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
        Me.btnConfirma.Location = New System.Drawing.Point(210, 0)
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
        Me.lcBaseGrpRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.espacoEsquerdo, Me.EmptySpaceItem1})
        Me.lcBaseGrpRodape.Name = "Root"
        Me.lcBaseGrpRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcBaseGrpRodape.Size = New System.Drawing.Size(642, 80)
        Me.lcBaseGrpRodape.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnConfirma
        Me.LayoutControlItem1.Location = New System.Drawing.Point(210, 0)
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
        Me.LayoutControlItem2.Control = Me.btnNovo
        Me.LayoutControlItem2.Location = New System.Drawing.Point(140, 0)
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
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnImprimir
        Me.LayoutControlItem3.Location = New System.Drawing.Point(280, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Tag = "btn"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnConsultaConsumo
        Me.LayoutControlItem4.Location = New System.Drawing.Point(350, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(80, 80)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(80, 80)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(80, 80)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Tag = "btn"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'espacoEsquerdo
        '
        Me.espacoEsquerdo.AllowHotTrack = False
        Me.espacoEsquerdo.Location = New System.Drawing.Point(0, 0)
        Me.espacoEsquerdo.MinSize = New System.Drawing.Size(1, 24)
        Me.espacoEsquerdo.Name = "espacoEsquerdo"
        Me.espacoEsquerdo.Size = New System.Drawing.Size(140, 80)
        Me.espacoEsquerdo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.espacoEsquerdo.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(430, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(1, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(212, 80)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcBaseCabecalho
        '
        Me.lcBaseCabecalho.AllowCustomization = False
        Me.lcBaseCabecalho.Controls.Add(Me.btnFechar)
        Me.lcBaseCabecalho.Controls.Add(Me.lblTitulo)
        Me.lcBaseCabecalho.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseCabecalho.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseCabecalho.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.Name = "lcBaseCabecalho"
        Me.lcBaseCabecalho.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseCabecalho.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseCabecalho.Root = Me.lcBaseGrpCabecalho
        Me.lcBaseCabecalho.Size = New System.Drawing.Size(642, 80)
        Me.lcBaseCabecalho.TabIndex = 6
        Me.lcBaseCabecalho.Text = "LayoutControl1"
        '
        'btnFechar
        '
        Me.btnFechar.Location = New System.Drawing.Point(572, 0)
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
        Me.lblTitulo.Size = New System.Drawing.Size(572, 80)
        Me.lblTitulo.TabIndex = 4
        '
        'lcBaseGrpCabecalho
        '
        Me.lcBaseGrpCabecalho.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcBaseGrpCabecalho.GroupBordersVisible = False
        Me.lcBaseGrpCabecalho.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciLblTitulo, Me.lciBtnFechar})
        Me.lcBaseGrpCabecalho.Name = "lcBaseGrpCabecalho"
        Me.lcBaseGrpCabecalho.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcBaseGrpCabecalho.Size = New System.Drawing.Size(642, 80)
        Me.lcBaseGrpCabecalho.TextVisible = False
        '
        'lciLblTitulo
        '
        Me.lciLblTitulo.Control = Me.lblTitulo
        Me.lciLblTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciLblTitulo.Name = "lciLblTitulo"
        Me.lciLblTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciLblTitulo.Size = New System.Drawing.Size(572, 80)
        Me.lciLblTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblTitulo.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.Location = New System.Drawing.Point(572, 0)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'frm_bloquear_cartao
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(642, 730)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseCabecalho)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_bloquear_cartao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bloquear ou Desbloquear Cartão"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlCartao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvCartao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optOpcao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOpcao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGridCartao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtCartao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcBaseGrpRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEsquerdo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents grdControlCartao As DevExpress.XtraGrid.GridControl
    Friend WithEvents pcTeclado As DevExpress.XtraEditors.PanelControl
    Friend WithEvents optOpcao As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents lciOpcao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTeclado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGridCartao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tvCartao As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents nome_operador As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents datahora As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents numero_cartao As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents nome_gerente As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents motivo_bloqueio As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents total As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents servico As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents total_servico As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcBaseGrpRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnConsultaConsumo As GwContoles.GwBotoesRodape
    Friend WithEvents btnImprimir As GwContoles.GwBotoesRodape
    Friend WithEvents btnNovo As GwContoles.GwBotoesRodape
    Friend WithEvents btnConfirma As GwContoles.GwBotoesRodape
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents espacoEsquerdo As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcBaseCabecalho As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcBaseGrpCabecalho As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblTitulo As GwFormControles.GwTituloSuperiorBranco
    Friend WithEvents lciLblTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFechar As GwFormControles.GwBotaoMenuFechar
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gwTxtCartao As GwVendas.GwTextComLinha
    Friend WithEvents lciTxtCartao As DevExpress.XtraLayout.LayoutControlItem
End Class
