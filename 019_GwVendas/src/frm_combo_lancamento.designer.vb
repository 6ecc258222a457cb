Partial Class frm_combo_lancamento
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_combo_lancamento))
        Dim ContextButton1 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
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
        Me.descricao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.btnExcluir = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.sequencia = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.qtd = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.obs = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.lblPrecoVenda = New DevExpress.XtraEditors.LabelControl()
        Me.lblUnidade = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescricao = New DevExpress.XtraEditors.LabelControl()
        Me.cboObservacao = New GwVendas.GwComboComLinha()
        Me.txtQtd = New GwVendas.GwTextComLinha()
        Me.txtCodigo = New GwVendas.GwTextComLinha()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.tbMenu = New DevExpress.XtraBars.Navigation.TileBar()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.tvProdutos = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.navFrame = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.pagMontagem = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.pagObrigatorio = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.pagAdicionais = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciFrame = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMenu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTotal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBarra = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCodigo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciQtd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciObs = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDescricao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciUnidade = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPrecoVenda = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New GwFormControles.GwBotaoMenuFechar()
        Me.tituloForm = New GwFormControles.GwTituloSuperiorBranco()
        Me.lcgTitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.navFrame, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.navFrame.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFrame, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCodigo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciQtd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciObs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDescricao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciUnidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPrecoVenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseTitulo.SuspendLayout()
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'descricao
        '
        Me.descricao.FieldName = "descricao"
        Me.descricao.Name = "descricao"
        Me.descricao.Visible = True
        Me.descricao.VisibleIndex = 0
        '
        'btnExcluir
        '
        Me.btnExcluir.FieldName = "btnExcluir"
        Me.btnExcluir.ImageOptions.Image = CType(resources.GetObject("btnExcluir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.Visible = True
        Me.btnExcluir.VisibleIndex = 1
        '
        'sequencia
        '
        Me.sequencia.FieldName = "sequencia"
        Me.sequencia.Name = "sequencia"
        Me.sequencia.Visible = True
        Me.sequencia.VisibleIndex = 2
        '
        'qtd
        '
        Me.qtd.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.qtd.FieldName = "qtd"
        Me.qtd.Name = "qtd"
        Me.qtd.Visible = True
        Me.qtd.VisibleIndex = 3
        '
        'obs
        '
        Me.obs.FieldName = "obs"
        Me.obs.Name = "obs"
        Me.obs.Visible = True
        Me.obs.VisibleIndex = 4
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.lblPrecoVenda)
        Me.lcBase.Controls.Add(Me.lblUnidade)
        Me.lcBase.Controls.Add(Me.lblDescricao)
        Me.lcBase.Controls.Add(Me.cboObservacao)
        Me.lcBase.Controls.Add(Me.txtQtd)
        Me.lcBase.Controls.Add(Me.txtCodigo)
        Me.lcBase.Controls.Add(Me.LabelControl2)
        Me.lcBase.Controls.Add(Me.LabelControl1)
        Me.lcBase.Controls.Add(Me.lblTotal)
        Me.lcBase.Controls.Add(Me.tbMenu)
        Me.lcBase.Controls.Add(Me.grdControlProdutos)
        Me.lcBase.Controls.Add(Me.navFrame)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(912, 480, 650, 400))
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.LayoutControlGroup1
        Me.lcBase.Size = New System.Drawing.Size(1024, 688)
        Me.lcBase.TabIndex = 0
        Me.lcBase.Text = "LayoutControl1"
        '
        'lblPrecoVenda
        '
        Me.lblPrecoVenda.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrecoVenda.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.lblPrecoVenda.Appearance.Options.UseFont = True
        Me.lblPrecoVenda.Appearance.Options.UseForeColor = True
        Me.lblPrecoVenda.Appearance.Options.UseTextOptions = True
        Me.lblPrecoVenda.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblPrecoVenda.Location = New System.Drawing.Point(853, 81)
        Me.lblPrecoVenda.Name = "lblPrecoVenda"
        Me.lblPrecoVenda.Size = New System.Drawing.Size(169, 41)
        Me.lblPrecoVenda.TabIndex = 16
        Me.lblPrecoVenda.Text = "0,00"
        '
        'lblUnidade
        '
        Me.lblUnidade.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnidade.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.lblUnidade.Appearance.Options.UseFont = True
        Me.lblUnidade.Appearance.Options.UseForeColor = True
        Me.lblUnidade.Location = New System.Drawing.Point(771, 81)
        Me.lblUnidade.Name = "lblUnidade"
        Me.lblUnidade.Size = New System.Drawing.Size(78, 41)
        Me.lblUnidade.TabIndex = 15
        '
        'lblDescricao
        '
        Me.lblDescricao.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricao.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.lblDescricao.Appearance.Options.UseFont = True
        Me.lblDescricao.Appearance.Options.UseForeColor = True
        Me.lblDescricao.Location = New System.Drawing.Point(2, 81)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Size = New System.Drawing.Size(765, 41)
        Me.lblDescricao.TabIndex = 14
        '
        'cboObservacao
        '
        Me.cboObservacao.Location = New System.Drawing.Point(309, 26)
        Me.cboObservacao.Margin = New System.Windows.Forms.Padding(0)
        Me.cboObservacao.MaximumSize = New System.Drawing.Size(0, 50)
        Me.cboObservacao.MinimumSize = New System.Drawing.Size(50, 50)
        Me.cboObservacao.Name = "cboObservacao"
        Me.cboObservacao.Size = New System.Drawing.Size(705, 50)
        Me.cboObservacao.TabIndex = 13
        '
        'txtQtd
        '
        Me.txtQtd.BackColor = System.Drawing.Color.White
        Me.txtQtd.Location = New System.Drawing.Point(156, 26)
        Me.txtQtd.Margin = New System.Windows.Forms.Padding(0)
        Me.txtQtd.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtQtd.MinimumSize = New System.Drawing.Size(50, 50)
        Me.txtQtd.Name = "txtQtd"
        Me.txtQtd.Size = New System.Drawing.Size(149, 50)
        Me.txtQtd.TabIndex = 12
        '
        'txtCodigo
        '
        Me.txtCodigo.BackColor = System.Drawing.Color.White
        Me.txtCodigo.Location = New System.Drawing.Point(10, 26)
        Me.txtCodigo.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCodigo.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtCodigo.MinimumSize = New System.Drawing.Size(50, 50)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(142, 50)
        Me.txtCodigo.TabIndex = 11
        '
        'LabelControl2
        '
        Me.LabelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl2.ImageOptions.Image = My.Resources.Resources.barra_invertida_exp
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(1024, 2)
        Me.LabelControl2.TabIndex = 10
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.ImageOptions.Image = My.Resources.Resources.bg_total_exportado_r1_c1
        Me.LabelControl1.Location = New System.Drawing.Point(0, 623)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(104, 65)
        Me.LabelControl1.TabIndex = 9
        Me.LabelControl1.Text = "   Total"
        '
        'lblTotal
        '
        Me.lblTotal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblTotal.Appearance.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTotal.Appearance.Options.UseBackColor = True
        Me.lblTotal.Appearance.Options.UseFont = True
        Me.lblTotal.Appearance.Options.UseForeColor = True
        Me.lblTotal.Appearance.Options.UseTextOptions = True
        Me.lblTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotal.ImageOptions.Image = My.Resources.Resources.bg_total_exportado_r1_c2
        Me.lblTotal.Location = New System.Drawing.Point(102, 623)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(172, 65)
        Me.lblTotal.TabIndex = 8
        Me.lblTotal.Text = "0,00"
        '
        'tbMenu
        '
        Me.tbMenu.AllowDrag = False
        Me.tbMenu.AllowGlyphSkinning = True
        Me.tbMenu.BackColor = System.Drawing.Color.White
        Me.tbMenu.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tbMenu.Location = New System.Drawing.Point(822, 126)
        Me.tbMenu.Name = "tbMenu"
        Me.tbMenu.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbMenu.Padding = New System.Windows.Forms.Padding(18, 7, 22, 7)
        Me.tbMenu.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollButtons
        Me.tbMenu.SelectionBorderWidth = 10
        Me.tbMenu.ShowItemShadow = True
        Me.tbMenu.Size = New System.Drawing.Size(200, 560)
        Me.tbMenu.TabIndex = 7
        Me.tbMenu.Text = "TileBar1"
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(2, 126)
        Me.grdControlProdutos.MainView = Me.tvProdutos
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(270, 495)
        Me.grdControlProdutos.TabIndex = 6
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvProdutos})
        '
        'tvProdutos
        '
        Me.tvProdutos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.descricao, Me.btnExcluir, Me.sequencia, Me.qtd, Me.obs})
        ContextButton1.AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Far
        ContextButton1.Id = New System.Guid("b934784a-34f5-47eb-b024-bb725da65759")
        ContextButton1.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ContextButton1.Name = "btnExcluir"
        ContextButton1.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        ContextButton1.Visibility = DevExpress.Utils.ContextItemVisibility.Hidden
        Me.tvProdutos.ContextButtons.Add(ContextButton1)
        Me.tvProdutos.GridControl = Me.grdControlProdutos
        Me.tvProdutos.Name = "tvProdutos"
        Me.tvProdutos.OptionsTiles.ColumnCount = 1
        Me.tvProdutos.OptionsTiles.IndentBetweenGroups = 0
        Me.tvProdutos.OptionsTiles.IndentBetweenItems = 0
        Me.tvProdutos.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
        Me.tvProdutos.OptionsTiles.ItemSize = New System.Drawing.Size(330, 74)
        Me.tvProdutos.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.tvProdutos.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvProdutos.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        TableColumnDefinition1.Length.Value = 10.0R
        TableColumnDefinition2.Length.Value = 224.0R
        TableColumnDefinition3.Length.Value = 47.0R
        TableColumnDefinition4.Length.Value = 31.0R
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition1)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition2)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition3)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition4)
        TableRowDefinition1.Length.Value = 33.0R
        TableRowDefinition2.Length.Value = 25.0R
        Me.tvProdutos.TileRows.Add(TableRowDefinition1)
        Me.tvProdutos.TileRows.Add(TableRowDefinition2)
        TableSpan1.ColumnIndex = 1
        TableSpan1.ColumnSpan = 3
        TableSpan1.RowIndex = 1
        TableSpan2.RowSpan = 2
        Me.tvProdutos.TileSpans.Add(TableSpan1)
        Me.tvProdutos.TileSpans.Add(TableSpan2)
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.descricao
        TileViewItemElement1.ColumnIndex = 1
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.Text = "descricao"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement2.Column = Me.btnExcluir
        TileViewItemElement2.ColumnIndex = 3
        TileViewItemElement2.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement2.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.None
        TileViewItemElement2.ImageVisible = False
        TileViewItemElement2.Text = "btnExcluir"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement2.TextVisible = False
        TileViewItemElement3.Column = Me.sequencia
        TileViewItemElement3.ColumnIndex = 1
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement3.Text = "sequencia"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement3.TextVisible = False
        TileViewItemElement4.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement4.Appearance.Normal.Options.UseFont = True
        TileViewItemElement4.Column = Me.qtd
        TileViewItemElement4.ColumnIndex = 2
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement4.Text = "qtd"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement5.Appearance.Normal.Options.UseFont = True
        TileViewItemElement5.Column = Me.obs
        TileViewItemElement5.ColumnIndex = 1
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement5.RowIndex = 1
        TileViewItemElement5.Text = "obs"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement6.ImageOptions.Image = My.Resources.Resources.BarraVermelha
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement6.Text = "element1"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.TextVisible = False
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement1)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement2)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement3)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement4)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement5)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement6)
        '
        'navFrame
        '
        Me.navFrame.Controls.Add(Me.pagMontagem)
        Me.navFrame.Controls.Add(Me.pagObrigatorio)
        Me.navFrame.Controls.Add(Me.pagAdicionais)
        Me.navFrame.Location = New System.Drawing.Point(276, 126)
        Me.navFrame.Name = "navFrame"
        Me.navFrame.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.pagMontagem, Me.pagObrigatorio, Me.pagAdicionais})
        Me.navFrame.SelectedPage = Me.pagObrigatorio
        Me.navFrame.Size = New System.Drawing.Size(542, 560)
        Me.navFrame.TabIndex = 5
        Me.navFrame.Text = "NavigationFrame1"
        Me.navFrame.TransitionAnimationProperties.FrameInterval = 1000
        '
        'pagMontagem
        '
        Me.pagMontagem.Caption = "pagMontagem"
        Me.pagMontagem.Name = "pagMontagem"
        Me.pagMontagem.Size = New System.Drawing.Size(542, 560)
        '
        'pagObrigatorio
        '
        Me.pagObrigatorio.Caption = "pagObrigatorio"
        Me.pagObrigatorio.Name = "pagObrigatorio"
        Me.pagObrigatorio.Size = New System.Drawing.Size(542, 560)
        '
        'pagAdicionais
        '
        Me.pagAdicionais.Caption = "pagAdicionais"
        Me.pagAdicionais.Name = "pagAdicionais"
        Me.pagAdicionais.Size = New System.Drawing.Size(542, 560)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciFrame, Me.lciMenu, Me.lciGrid, Me.lciTotal, Me.LayoutControlItem1, Me.lciBarra, Me.lciCodigo, Me.lciQtd, Me.lciObs, Me.lciDescricao, Me.lciUnidade, Me.lciPrecoVenda})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1024, 688)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciFrame
        '
        Me.lciFrame.Control = Me.navFrame
        Me.lciFrame.Location = New System.Drawing.Point(274, 124)
        Me.lciFrame.MinSize = New System.Drawing.Size(204, 24)
        Me.lciFrame.Name = "lciFrame"
        Me.lciFrame.Size = New System.Drawing.Size(546, 564)
        Me.lciFrame.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFrame.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFrame.TextVisible = False
        '
        'lciMenu
        '
        Me.lciMenu.Control = Me.tbMenu
        Me.lciMenu.Location = New System.Drawing.Point(820, 124)
        Me.lciMenu.MaxSize = New System.Drawing.Size(204, 0)
        Me.lciMenu.MinSize = New System.Drawing.Size(204, 24)
        Me.lciMenu.Name = "lciMenu"
        Me.lciMenu.Size = New System.Drawing.Size(204, 564)
        Me.lciMenu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMenu.TextSize = New System.Drawing.Size(0, 0)
        Me.lciMenu.TextVisible = False
        '
        'lciGrid
        '
        Me.lciGrid.Control = Me.grdControlProdutos
        Me.lciGrid.Location = New System.Drawing.Point(0, 124)
        Me.lciGrid.MaxSize = New System.Drawing.Size(274, 0)
        Me.lciGrid.MinSize = New System.Drawing.Size(274, 24)
        Me.lciGrid.Name = "lciGrid"
        Me.lciGrid.Size = New System.Drawing.Size(274, 499)
        Me.lciGrid.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrid.TextVisible = False
        '
        'lciTotal
        '
        Me.lciTotal.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTotal.AppearanceItemCaption.Options.UseFont = True
        Me.lciTotal.Control = Me.lblTotal
        Me.lciTotal.Location = New System.Drawing.Point(104, 623)
        Me.lciTotal.MaxSize = New System.Drawing.Size(0, 65)
        Me.lciTotal.MinSize = New System.Drawing.Size(169, 65)
        Me.lciTotal.Name = "lciTotal"
        Me.lciTotal.Padding = New DevExpress.XtraLayout.Utils.Padding(-2, 0, 0, 0)
        Me.lciTotal.Size = New System.Drawing.Size(170, 65)
        Me.lciTotal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTotal.Text = "Total"
        Me.lciTotal.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTotal.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.LabelControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 623)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(104, 65)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(104, 65)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(104, 65)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'lciBarra
        '
        Me.lciBarra.Control = Me.LabelControl2
        Me.lciBarra.Location = New System.Drawing.Point(0, 0)
        Me.lciBarra.MaxSize = New System.Drawing.Size(0, 2)
        Me.lciBarra.MinSize = New System.Drawing.Size(70, 2)
        Me.lciBarra.Name = "lciBarra"
        Me.lciBarra.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBarra.Size = New System.Drawing.Size(1024, 2)
        Me.lciBarra.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBarra.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBarra.TextVisible = False
        '
        'lciCodigo
        '
        Me.lciCodigo.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCodigo.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciCodigo.AppearanceItemCaption.Options.UseFont = True
        Me.lciCodigo.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciCodigo.Control = Me.txtCodigo
        Me.lciCodigo.Location = New System.Drawing.Point(0, 2)
        Me.lciCodigo.MaxSize = New System.Drawing.Size(154, 77)
        Me.lciCodigo.MinSize = New System.Drawing.Size(154, 77)
        Me.lciCodigo.Name = "lciCodigo"
        Me.lciCodigo.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 2, 2, 2)
        Me.lciCodigo.Size = New System.Drawing.Size(154, 77)
        Me.lciCodigo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCodigo.Text = "Código"
        Me.lciCodigo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCodigo.TextSize = New System.Drawing.Size(84, 19)
        '
        'lciQtd
        '
        Me.lciQtd.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciQtd.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciQtd.AppearanceItemCaption.Options.UseFont = True
        Me.lciQtd.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciQtd.Control = Me.txtQtd
        Me.lciQtd.Location = New System.Drawing.Point(154, 2)
        Me.lciQtd.MinSize = New System.Drawing.Size(153, 54)
        Me.lciQtd.Name = "lciQtd"
        Me.lciQtd.Size = New System.Drawing.Size(153, 77)
        Me.lciQtd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciQtd.Text = "Qtd"
        Me.lciQtd.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciQtd.TextSize = New System.Drawing.Size(84, 19)
        '
        'lciObs
        '
        Me.lciObs.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciObs.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciObs.AppearanceItemCaption.Options.UseFont = True
        Me.lciObs.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciObs.Control = Me.cboObservacao
        Me.lciObs.Location = New System.Drawing.Point(307, 2)
        Me.lciObs.MinSize = New System.Drawing.Size(153, 54)
        Me.lciObs.Name = "lciObs"
        Me.lciObs.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.lciObs.Size = New System.Drawing.Size(717, 77)
        Me.lciObs.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciObs.Text = "Observação"
        Me.lciObs.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciObs.TextSize = New System.Drawing.Size(84, 19)
        '
        'lciDescricao
        '
        Me.lciDescricao.Control = Me.lblDescricao
        Me.lciDescricao.Location = New System.Drawing.Point(0, 79)
        Me.lciDescricao.MinSize = New System.Drawing.Size(70, 45)
        Me.lciDescricao.Name = "lciDescricao"
        Me.lciDescricao.Size = New System.Drawing.Size(769, 45)
        Me.lciDescricao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDescricao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciDescricao.TextVisible = False
        '
        'lciUnidade
        '
        Me.lciUnidade.Control = Me.lblUnidade
        Me.lciUnidade.Location = New System.Drawing.Point(769, 79)
        Me.lciUnidade.MinSize = New System.Drawing.Size(70, 17)
        Me.lciUnidade.Name = "lciUnidade"
        Me.lciUnidade.Size = New System.Drawing.Size(82, 45)
        Me.lciUnidade.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciUnidade.TextSize = New System.Drawing.Size(0, 0)
        Me.lciUnidade.TextVisible = False
        '
        'lciPrecoVenda
        '
        Me.lciPrecoVenda.Control = Me.lblPrecoVenda
        Me.lciPrecoVenda.Location = New System.Drawing.Point(851, 79)
        Me.lciPrecoVenda.MinSize = New System.Drawing.Size(70, 17)
        Me.lciPrecoVenda.Name = "lciPrecoVenda"
        Me.lciPrecoVenda.Size = New System.Drawing.Size(173, 45)
        Me.lciPrecoVenda.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPrecoVenda.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPrecoVenda.TextVisible = False
        '
        'lcBaseTitulo
        '
        Me.lcBaseTitulo.AllowCustomization = False
        Me.lcBaseTitulo.Controls.Add(Me.btnFechar)
        Me.lcBaseTitulo.Controls.Add(Me.tituloForm)
        Me.lcBaseTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseTitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseTitulo.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseTitulo.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseTitulo.Name = "lcBaseTitulo"
        Me.lcBaseTitulo.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1071, 0, 650, 400))
        Me.lcBaseTitulo.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseTitulo.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseTitulo.Root = Me.lcgTitulo
        Me.lcBaseTitulo.Size = New System.Drawing.Size(1024, 80)
        Me.lcBaseTitulo.TabIndex = 1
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
        Me.lcgTitulo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTitulo, Me.lciBtnFechar})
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
        'frm_combo_lancamento
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseTitulo)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_combo_lancamento"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Combo"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.navFrame, System.ComponentModel.ISupportInitialize).EndInit()
        Me.navFrame.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFrame, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBarra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCodigo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciQtd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciObs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDescricao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciUnidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPrecoVenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseTitulo.ResumeLayout(False)
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
