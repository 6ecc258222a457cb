<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_fechamento_reimpressao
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
        Dim TableRowDefinition4 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition5 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan1 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement6 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement7 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement8 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement9 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.id = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.datahoraabertura = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.datahorafechamento = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.nome_operador = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.nome_gerente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.periodo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.numero_caixa = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.qtd_reimpressao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.grdControlFechamentos = New DevExpress.XtraGrid.GridControl()
        Me.tvFechamentos = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.nome_operador_reimpressao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.datahora_reimpressao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnReimprimirNovo = New DevExpress.XtraEditors.SimpleButton()
        Me.lcgRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciReimprimir = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTitulo = New DevExpress.XtraEditors.LabelControl()
        Me.lcgTitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.grdControlFechamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvFechamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciReimprimir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseTitulo.SuspendLayout()
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'id
        '
        Me.id.Caption = "Nº"
        Me.id.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.id.FieldName = "id"
        Me.id.Name = "id"
        Me.id.OptionsColumn.ShowCaption = True
        Me.id.Visible = True
        Me.id.VisibleIndex = 5
        '
        'datahoraabertura
        '
        Me.datahoraabertura.Caption = "Data Abertura"
        Me.datahoraabertura.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.datahoraabertura.FieldName = "datahoraabertura"
        Me.datahoraabertura.Name = "datahoraabertura"
        Me.datahoraabertura.OptionsColumn.ShowCaption = True
        Me.datahoraabertura.Visible = True
        Me.datahoraabertura.VisibleIndex = 2
        '
        'datahorafechamento
        '
        Me.datahorafechamento.Caption = "Data Fechamento"
        Me.datahorafechamento.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.datahorafechamento.FieldName = "datahorafechamento"
        Me.datahorafechamento.Name = "datahorafechamento"
        Me.datahorafechamento.OptionsColumn.ShowCaption = True
        Me.datahorafechamento.Visible = True
        Me.datahorafechamento.VisibleIndex = 3
        '
        'nome_operador
        '
        Me.nome_operador.Caption = "Nome Operador"
        Me.nome_operador.FieldName = "nome_operador"
        Me.nome_operador.Name = "nome_operador"
        Me.nome_operador.OptionsColumn.ShowCaption = True
        Me.nome_operador.Visible = True
        Me.nome_operador.VisibleIndex = 1
        '
        'nome_gerente
        '
        Me.nome_gerente.Caption = "Nome Gerente"
        Me.nome_gerente.FieldName = "nome_gerente"
        Me.nome_gerente.Name = "nome_gerente"
        Me.nome_gerente.OptionsColumn.ShowCaption = True
        Me.nome_gerente.Visible = True
        Me.nome_gerente.VisibleIndex = 6
        '
        'periodo
        '
        Me.periodo.Caption = "Periodo"
        Me.periodo.FieldName = "periodo"
        Me.periodo.Name = "periodo"
        Me.periodo.OptionsColumn.ShowCaption = True
        Me.periodo.Visible = True
        Me.periodo.VisibleIndex = 4
        '
        'numero_caixa
        '
        Me.numero_caixa.Caption = "Nº Caixa"
        Me.numero_caixa.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.numero_caixa.FieldName = "numero_caixa"
        Me.numero_caixa.Name = "numero_caixa"
        Me.numero_caixa.OptionsColumn.ShowCaption = True
        Me.numero_caixa.Visible = True
        Me.numero_caixa.VisibleIndex = 0
        '
        'qtd_reimpressao
        '
        Me.qtd_reimpressao.Caption = "Qtd Reimpressão"
        Me.qtd_reimpressao.FieldName = "qtd_reimpressao"
        Me.qtd_reimpressao.Name = "qtd_reimpressao"
        Me.qtd_reimpressao.OptionsColumn.ShowCaption = True
        Me.qtd_reimpressao.Visible = True
        Me.qtd_reimpressao.VisibleIndex = 7
        '
        'grdControlFechamentos
        '
        Me.grdControlFechamentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlFechamentos.Location = New System.Drawing.Point(0, 80)
        Me.grdControlFechamentos.MainView = Me.tvFechamentos
        Me.grdControlFechamentos.Name = "grdControlFechamentos"
        Me.grdControlFechamentos.Size = New System.Drawing.Size(660, 608)
        Me.grdControlFechamentos.TabIndex = 2
        Me.grdControlFechamentos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvFechamentos})
        '
        'tvFechamentos
        '
        Me.tvFechamentos.Appearance.EmptySpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tvFechamentos.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tvFechamentos.Appearance.ItemFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.tvFechamentos.Appearance.ItemFocused.Options.UseBorderColor = True
        Me.tvFechamentos.Appearance.ItemNormal.BorderColor = System.Drawing.Color.Transparent
        Me.tvFechamentos.Appearance.ItemNormal.Options.UseBorderColor = True
        Me.tvFechamentos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tvFechamentos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.numero_caixa, Me.nome_operador, Me.datahoraabertura, Me.datahorafechamento, Me.periodo, Me.id, Me.nome_gerente, Me.qtd_reimpressao, Me.nome_operador_reimpressao, Me.datahora_reimpressao})
        Me.tvFechamentos.FocusBorderColor = System.Drawing.Color.Transparent
        Me.tvFechamentos.GridControl = Me.grdControlFechamentos
        Me.tvFechamentos.Name = "tvFechamentos"
        Me.tvFechamentos.OptionsTiles.ColumnCount = 1
        Me.tvFechamentos.OptionsTiles.IndentBetweenGroups = 0
        Me.tvFechamentos.OptionsTiles.IndentBetweenItems = 7
        Me.tvFechamentos.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
        Me.tvFechamentos.OptionsTiles.ItemSize = New System.Drawing.Size(600, 100)
        Me.tvFechamentos.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.tvFechamentos.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvFechamentos.OptionsTiles.Padding = New System.Windows.Forms.Padding(20)
        TableColumnDefinition1.Length.Value = 11.0R
        TableColumnDefinition2.Length.Value = 188.0R
        TableColumnDefinition3.Length.Value = 245.0R
        TableColumnDefinition4.Length.Value = 10.0R
        Me.tvFechamentos.TileColumns.Add(TableColumnDefinition1)
        Me.tvFechamentos.TileColumns.Add(TableColumnDefinition2)
        Me.tvFechamentos.TileColumns.Add(TableColumnDefinition3)
        Me.tvFechamentos.TileColumns.Add(TableColumnDefinition4)
        TableRowDefinition1.Length.Value = 7.0R
        TableRowDefinition2.Length.Value = 28.0R
        TableRowDefinition3.Length.Value = 30.0R
        TableRowDefinition4.Length.Value = 27.0R
        TableRowDefinition5.Length.Value = 8.0R
        Me.tvFechamentos.TileRows.Add(TableRowDefinition1)
        Me.tvFechamentos.TileRows.Add(TableRowDefinition2)
        Me.tvFechamentos.TileRows.Add(TableRowDefinition3)
        Me.tvFechamentos.TileRows.Add(TableRowDefinition4)
        Me.tvFechamentos.TileRows.Add(TableRowDefinition5)
        TableSpan1.RowSpan = 5
        Me.tvFechamentos.TileSpans.Add(TableSpan1)
        TileViewItemElement1.Appearance.Normal.BorderColor = System.Drawing.Color.Transparent
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseBorderColor = True
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.id
        TileViewItemElement1.ColumnIndex = 1
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.RowIndex = 1
        TileViewItemElement1.Text = "id"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Column = Me.datahoraabertura
        TileViewItemElement2.ColumnIndex = 1
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement2.RowIndex = 2
        TileViewItemElement2.Text = "datahoraabertura"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement3.Appearance.Normal.Options.UseFont = True
        TileViewItemElement3.Column = Me.datahorafechamento
        TileViewItemElement3.ColumnIndex = 1
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement3.RowIndex = 3
        TileViewItemElement3.Text = "datahorafechamento"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement4.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement4.Appearance.Normal.Options.UseFont = True
        TileViewItemElement4.Column = Me.nome_operador
        TileViewItemElement4.ColumnIndex = 2
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement4.Name = "Operador"
        TileViewItemElement4.RowIndex = 1
        TileViewItemElement4.Text = "nome_operador"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement5.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement5.Appearance.Normal.Options.UseFont = True
        TileViewItemElement5.Column = Me.nome_gerente
        TileViewItemElement5.ColumnIndex = 2
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement5.RowIndex = 2
        TileViewItemElement5.Text = "nome_gerente"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement6.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement6.Appearance.Normal.Options.UseFont = True
        TileViewItemElement6.Column = Me.periodo
        TileViewItemElement6.ColumnIndex = 2
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement6.RowIndex = 3
        TileViewItemElement6.Text = "periodo"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement7.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement7.Appearance.Normal.Options.UseFont = True
        TileViewItemElement7.Column = Me.numero_caixa
        TileViewItemElement7.ColumnIndex = 2
        TileViewItemElement7.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement7.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement7.RowIndex = 1
        TileViewItemElement7.Text = "numero_caixa"
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement8.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement8.Appearance.Normal.Options.UseFont = True
        TileViewItemElement8.Column = Me.qtd_reimpressao
        TileViewItemElement8.ColumnIndex = 2
        TileViewItemElement8.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement8.RowIndex = 3
        TileViewItemElement8.Text = "qtd_reimpressao"
        TileViewItemElement8.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement9.ImageOptions.Image = My.Resources.Resources.BarraAzul
        TileViewItemElement9.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement9.RowIndex = 1
        TileViewItemElement9.Text = "element1"
        TileViewItemElement9.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement9.TextVisible = False
        Me.tvFechamentos.TileTemplate.Add(TileViewItemElement1)
        Me.tvFechamentos.TileTemplate.Add(TileViewItemElement2)
        Me.tvFechamentos.TileTemplate.Add(TileViewItemElement3)
        Me.tvFechamentos.TileTemplate.Add(TileViewItemElement4)
        Me.tvFechamentos.TileTemplate.Add(TileViewItemElement5)
        Me.tvFechamentos.TileTemplate.Add(TileViewItemElement6)
        Me.tvFechamentos.TileTemplate.Add(TileViewItemElement7)
        Me.tvFechamentos.TileTemplate.Add(TileViewItemElement8)
        Me.tvFechamentos.TileTemplate.Add(TileViewItemElement9)
        '
        'nome_operador_reimpressao
        '
        Me.nome_operador_reimpressao.Caption = "Nome Operador Reimpressão"
        Me.nome_operador_reimpressao.FieldName = "nome_operador_reimpressao"
        Me.nome_operador_reimpressao.Name = "nome_operador_reimpressao"
        Me.nome_operador_reimpressao.Visible = True
        Me.nome_operador_reimpressao.VisibleIndex = 8
        '
        'datahora_reimpressao
        '
        Me.datahora_reimpressao.Caption = "Data Reimpressão"
        Me.datahora_reimpressao.FieldName = "datahora_reimpressao"
        Me.datahora_reimpressao.Name = "datahora_reimpressao"
        Me.datahora_reimpressao.Visible = True
        Me.datahora_reimpressao.VisibleIndex = 9
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcBaseRodape.Controls.Add(Me.btnReimprimirNovo)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 688)
        Me.lcBaseRodape.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(849, 437, 650, 400)
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcgRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(660, 80)
        Me.lcBaseRodape.TabIndex = 5
        Me.lcBaseRodape.Text = "LayoutControl1"
        '
        'btnReimprimirNovo
        '
        Me.btnReimprimirNovo.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReimprimirNovo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnReimprimirNovo.Appearance.Options.UseFont = True
        Me.btnReimprimirNovo.Appearance.Options.UseForeColor = True
        Me.btnReimprimirNovo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnReimprimirNovo.ImageOptions.Image = My.Resources.Resources.impressao40Col40x40
        Me.btnReimprimirNovo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnReimprimirNovo.Location = New System.Drawing.Point(300, 0)
        Me.btnReimprimirNovo.Name = "btnReimprimirNovo"
        Me.btnReimprimirNovo.Size = New System.Drawing.Size(60, 80)
        Me.btnReimprimirNovo.TabIndex = 4
        Me.btnReimprimirNovo.Text = "Reimprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        '
        'lcgRodape
        '
        Me.lcgRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgRodape.GroupBordersVisible = False
        Me.lcgRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciReimprimir})
        Me.lcgRodape.Name = "Root"
        Me.lcgRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgRodape.Size = New System.Drawing.Size(660, 80)
        Me.lcgRodape.TextVisible = False
        '
        'lciReimprimir
        '
        Me.lciReimprimir.Control = Me.btnReimprimirNovo
        Me.lciReimprimir.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciReimprimir.Location = New System.Drawing.Point(0, 0)
        Me.lciReimprimir.MaxSize = New System.Drawing.Size(60, 80)
        Me.lciReimprimir.MinSize = New System.Drawing.Size(60, 80)
        Me.lciReimprimir.Name = "lciReimprimir"
        Me.lciReimprimir.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciReimprimir.Size = New System.Drawing.Size(660, 80)
        Me.lciReimprimir.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciReimprimir.TextSize = New System.Drawing.Size(0, 0)
        Me.lciReimprimir.TextVisible = False
        '
        'lcBaseTitulo
        '
        Me.lcBaseTitulo.AllowCustomization = False
        Me.lcBaseTitulo.BackColor = System.Drawing.Color.White
        Me.lcBaseTitulo.Controls.Add(Me.btnFechar)
        Me.lcBaseTitulo.Controls.Add(Me.lblTitulo)
        Me.lcBaseTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseTitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseTitulo.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseTitulo.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseTitulo.Name = "lcBaseTitulo"
        Me.lcBaseTitulo.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(849, 0, 650, 400)
        Me.lcBaseTitulo.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseTitulo.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseTitulo.Root = Me.lcgTitulo
        Me.lcBaseTitulo.Size = New System.Drawing.Size(660, 80)
        Me.lcBaseTitulo.TabIndex = 6
        Me.lcBaseTitulo.Text = "LayoutControl1"
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFechar.ImageOptions.Image = My.Resources.Resources.fecharForm40x40
        Me.btnFechar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnFechar.Location = New System.Drawing.Point(600, 0)
        Me.btnFechar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(60, 80)
        Me.btnFechar.TabIndex = 5
        '
        'lblTitulo
        '
        Me.lblTitulo.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblTitulo.Appearance.Options.UseFont = True
        Me.lblTitulo.Appearance.Options.UseForeColor = True
        Me.lblTitulo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblTitulo.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTitulo.ImageOptions.Image = My.Resources.Resources.TituloDesconto
        Me.lblTitulo.Location = New System.Drawing.Point(-2, 0)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(602, 80)
        Me.lblTitulo.TabIndex = 4
        Me.lblTitulo.Text = "   Reimpressão de Fechamento"
        '
        'lcgTitulo
        '
        Me.lcgTitulo.AppearanceGroup.BackColor = System.Drawing.Color.White
        Me.lcgTitulo.AppearanceGroup.Options.UseBackColor = True
        Me.lcgTitulo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgTitulo.GroupBordersVisible = False
        Me.lcgTitulo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTitulo, Me.lciBtnFechar})
        Me.lcgTitulo.Name = "Root"
        Me.lcgTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgTitulo.Size = New System.Drawing.Size(660, 80)
        Me.lcgTitulo.TextVisible = False
        '
        'lciTitulo
        '
        Me.lciTitulo.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTitulo.AppearanceItemCaption.Options.UseFont = True
        Me.lciTitulo.Control = Me.lblTitulo
        Me.lciTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciTitulo.MinSize = New System.Drawing.Size(70, 17)
        Me.lciTitulo.Name = "lciTitulo"
        Me.lciTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(-2, 0, 0, 0)
        Me.lciTitulo.Size = New System.Drawing.Size(600, 80)
        Me.lciTitulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTitulo.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.Location = New System.Drawing.Point(600, 0)
        Me.lciBtnFechar.MaxSize = New System.Drawing.Size(60, 80)
        Me.lciBtnFechar.MinSize = New System.Drawing.Size(60, 80)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(60, 80)
        Me.lciBtnFechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'frm_fechamento_reimpressao
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(660, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.grdControlFechamentos)
        Me.Controls.Add(Me.lcBaseTitulo)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_fechamento_reimpressao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fechamentos"
        CType(Me.grdControlFechamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvFechamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciReimprimir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseTitulo.ResumeLayout(False)
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents grdControlFechamentos As DevExpress.XtraGrid.GridControl
    Friend WithEvents tvFechamentos As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents numero_caixa As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents nome_operador As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents datahoraabertura As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents datahorafechamento As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents periodo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents id As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents nome_gerente As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents qtd_reimpressao As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents nome_operador_reimpressao As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents datahora_reimpressao As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnReimprimirNovo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciReimprimir As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseTitulo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgTitulo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblTitulo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFechar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
End Class
