<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_hamburguer_lancamento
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_hamburguer_lancamento))
        Dim ContextButton1 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition4 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement6 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.descricao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.qtd = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.precoUnitario = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.btnExcluir = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.sequencia = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.obs = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.lblPrecoVenda = New DevExpress.XtraEditors.LabelControl()
        Me.lblUnidade = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescricao = New DevExpress.XtraEditors.LabelControl()
        Me.cboObservacao = New GwComboComLinha()
        Me.txtCodigo = New GwTextComLinha()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnFechar = New GwBotaoMenuFechar()
        Me.tituloForm = New GwTituloSuperiorBranco()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.tbMenu = New DevExpress.XtraBars.Navigation.TileBar()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.tvProdutos = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.navFrame = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.pagAdicionais = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.pagObrigatorio = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciFrame = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMenu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTotal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTextoTotal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCodigo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciObservacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDescricao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciUnd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPrecoVenda = New DevExpress.XtraLayout.LayoutControlItem()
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
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTextoTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCodigo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDescricao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciUnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPrecoVenda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'descricao
        '
        Me.descricao.Caption = "descricao"
        Me.descricao.FieldName = "descricao"
        Me.descricao.Name = "descricao"
        Me.descricao.Visible = True
        Me.descricao.VisibleIndex = 0
        '
        'qtd
        '
        Me.qtd.Caption = "qtd"
        Me.qtd.FieldName = "qtd"
        Me.qtd.Name = "qtd"
        Me.qtd.Visible = True
        Me.qtd.VisibleIndex = 1
        '
        'precoUnitario
        '
        Me.precoUnitario.Caption = "precoUnitario"
        Me.precoUnitario.DisplayFormat.FormatString = "{0:c2}"
        Me.precoUnitario.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.precoUnitario.FieldName = "precoUnitario"
        Me.precoUnitario.Name = "precoUnitario"
        Me.precoUnitario.Visible = True
        Me.precoUnitario.VisibleIndex = 2
        '
        'btnExcluir
        '
        Me.btnExcluir.FieldName = "btnExcluir"
        Me.btnExcluir.ImageOptions.Image = CType(resources.GetObject("btnExcluir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.Visible = True
        Me.btnExcluir.VisibleIndex = 3
        '
        'sequencia
        '
        Me.sequencia.Caption = "sequencia"
        Me.sequencia.FieldName = "sequencia"
        Me.sequencia.Name = "sequencia"
        Me.sequencia.Visible = True
        Me.sequencia.VisibleIndex = 4
        '
        'obs
        '
        Me.obs.Caption = "obs"
        Me.obs.FieldName = "obs"
        Me.obs.Name = "obs"
        Me.obs.Visible = True
        Me.obs.VisibleIndex = 5
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.lblPrecoVenda)
        Me.lcBase.Controls.Add(Me.lblUnidade)
        Me.lcBase.Controls.Add(Me.lblDescricao)
        Me.lcBase.Controls.Add(Me.cboObservacao)
        Me.lcBase.Controls.Add(Me.txtCodigo)
        Me.lcBase.Controls.Add(Me.LabelControl1)
        Me.lcBase.Controls.Add(Me.btnFechar)
        Me.lcBase.Controls.Add(Me.tituloForm)
        Me.lcBase.Controls.Add(Me.lblTotal)
        Me.lcBase.Controls.Add(Me.tbMenu)
        Me.lcBase.Controls.Add(Me.grdControlProdutos)
        Me.lcBase.Controls.Add(Me.navFrame)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 0)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(912, 481, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.LayoutControlGroup1
        Me.lcBase.Size = New System.Drawing.Size(1024, 768)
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
        Me.lblPrecoVenda.Location = New System.Drawing.Point(872, 165)
        Me.lblPrecoVenda.Name = "lblPrecoVenda"
        Me.lblPrecoVenda.Size = New System.Drawing.Size(150, 41)
        Me.lblPrecoVenda.TabIndex = 16
        Me.lblPrecoVenda.Text = "0,00"
        '
        'lblUnidade
        '
        Me.lblUnidade.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnidade.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.lblUnidade.Appearance.Options.UseFont = True
        Me.lblUnidade.Appearance.Options.UseForeColor = True
        Me.lblUnidade.Location = New System.Drawing.Point(802, 165)
        Me.lblUnidade.Name = "lblUnidade"
        Me.lblUnidade.Size = New System.Drawing.Size(66, 41)
        Me.lblUnidade.TabIndex = 15
        '
        'lblDescricao
        '
        Me.lblDescricao.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricao.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.lblDescricao.Appearance.Options.UseFont = True
        Me.lblDescricao.Appearance.Options.UseForeColor = True
        Me.lblDescricao.Location = New System.Drawing.Point(2, 165)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Size = New System.Drawing.Size(796, 41)
        Me.lblDescricao.TabIndex = 14
        '
        'cboObservacao
        '
        Me.cboObservacao.Location = New System.Drawing.Point(160, 104)
        Me.cboObservacao.Margin = New System.Windows.Forms.Padding(0)
        Me.cboObservacao.MaximumSize = New System.Drawing.Size(0, 50)
        Me.cboObservacao.MinimumSize = New System.Drawing.Size(50, 50)
        Me.cboObservacao.Name = "cboObservacao"
        Me.cboObservacao.Size = New System.Drawing.Size(854, 50)
        Me.cboObservacao.TabIndex = 13
        '
        'txtCodigo
        '
        Me.txtCodigo.BackColor = System.Drawing.Color.White
        Me.txtCodigo.Location = New System.Drawing.Point(10, 104)
        Me.txtCodigo.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCodigo.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtCodigo.MinimumSize = New System.Drawing.Size(50, 50)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(146, 50)
        Me.txtCodigo.TabIndex = 12
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl1.ImageOptions.Image = My.Resources.Resources.bg_total_exportado_r1_c1
        Me.LabelControl1.Location = New System.Drawing.Point(0, 703)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(97, 65)
        Me.LabelControl1.TabIndex = 11
        Me.LabelControl1.Text = "   Total"
        '
        'btnFechar
        '
        Me.btnFechar.Location = New System.Drawing.Point(954, 0)
        Me.btnFechar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFechar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnFechar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(70, 80)
        Me.btnFechar.TabIndex = 10
        '
        'tituloForm
        '
        Me.tituloForm.BackColor = System.Drawing.Color.White
        Me.tituloForm.Location = New System.Drawing.Point(-2, 0)
        Me.tituloForm.Name = "tituloForm"
        Me.tituloForm.Size = New System.Drawing.Size(956, 80)
        Me.tituloForm.TabIndex = 9
        Me.tituloForm.Tag = "  Título"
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
        Me.lblTotal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblTotal.ImageOptions.Image = My.Resources.Resources.bg_total_exportado_r1_c2
        Me.lblTotal.Location = New System.Drawing.Point(97, 703)
        Me.lblTotal.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(177, 65)
        Me.lblTotal.TabIndex = 8
        Me.lblTotal.Text = "0,00"
        '
        'tbMenu
        '
        Me.tbMenu.AllowDrag = False
        Me.tbMenu.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tbMenu.Location = New System.Drawing.Point(822, 210)
        Me.tbMenu.Name = "tbMenu"
        Me.tbMenu.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbMenu.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.TouchScrollAndButtons
        Me.tbMenu.Size = New System.Drawing.Size(200, 556)
        Me.tbMenu.TabIndex = 7
        Me.tbMenu.Text = "TileBar1"
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(2, 210)
        Me.grdControlProdutos.MainView = Me.tvProdutos
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(270, 491)
        Me.grdControlProdutos.TabIndex = 6
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvProdutos})
        '
        'tvProdutos
        '
        Me.tvProdutos.Appearance.EmptySpace.BackColor = System.Drawing.Color.White
        Me.tvProdutos.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tvProdutos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.descricao, Me.qtd, Me.precoUnitario, Me.btnExcluir, Me.sequencia, Me.obs})
        ContextButton1.AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Far
        ContextButton1.Id = New System.Guid("e04b05bb-4493-4ebc-85f8-c7180e5e976c")
        ContextButton1.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ContextButton1.Name = "btnExcluir"
        ContextButton1.Padding = New System.Windows.Forms.Padding(0, 10, 5, 0)
        ContextButton1.Visibility = DevExpress.Utils.ContextItemVisibility.Hidden
        Me.tvProdutos.ContextButtons.Add(ContextButton1)
        Me.tvProdutos.GridControl = Me.grdControlProdutos
        Me.tvProdutos.Name = "tvProdutos"
        Me.tvProdutos.OptionsTiles.ColumnCount = 1
        Me.tvProdutos.OptionsTiles.IndentBetweenGroups = 0
        Me.tvProdutos.OptionsTiles.IndentBetweenItems = 4
        Me.tvProdutos.OptionsTiles.ItemSize = New System.Drawing.Size(260, 70)
        Me.tvProdutos.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvProdutos.OptionsTiles.Padding = New System.Windows.Forms.Padding(4)
        TableColumnDefinition1.Length.Value = 200.0R
        TableColumnDefinition2.Length.Value = 29.0R
        TableColumnDefinition3.Length.Value = 58.0R
        TableColumnDefinition4.Length.Value = 39.0R
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition1)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition2)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition3)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition4)
        Me.tvProdutos.TileRows.Add(TableRowDefinition1)
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.descricao
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.Text = "descricao"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Column = Me.qtd
        TileViewItemElement2.ColumnIndex = 1
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement2.Text = "qtd"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileViewItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement3.Appearance.Normal.Options.UseFont = True
        TileViewItemElement3.Column = Me.precoUnitario
        TileViewItemElement3.ColumnIndex = 2
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement3.Text = "precoUnitario"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement4.Column = Me.btnExcluir
        TileViewItemElement4.ColumnIndex = 3
        TileViewItemElement4.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScale
        TileViewItemElement4.ImageVisible = False
        TileViewItemElement4.Text = "btnExcluir"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement4.TextVisible = False
        TileViewItemElement5.Column = Me.sequencia
        TileViewItemElement5.ColumnIndex = 2
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement5.Text = "sequencia"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileViewItemElement5.TextVisible = False
        TileViewItemElement6.Column = Me.obs
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement6.Text = "obs"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement1)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement2)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement3)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement4)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement5)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement6)
        '
        'navFrame
        '
        Me.navFrame.Controls.Add(Me.pagAdicionais)
        Me.navFrame.Controls.Add(Me.pagObrigatorio)
        Me.navFrame.Location = New System.Drawing.Point(276, 210)
        Me.navFrame.Name = "navFrame"
        Me.navFrame.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.pagAdicionais, Me.pagObrigatorio})
        Me.navFrame.SelectedPage = Me.pagAdicionais
        Me.navFrame.Size = New System.Drawing.Size(542, 556)
        Me.navFrame.TabIndex = 5
        Me.navFrame.Text = "NavigationFrame1"
        Me.navFrame.TransitionAnimationProperties.FrameInterval = 1000
        '
        'pagAdicionais
        '
        Me.pagAdicionais.Caption = "pagAdicionais"
        Me.pagAdicionais.Name = "pagAdicionais"
        Me.pagAdicionais.Size = New System.Drawing.Size(542, 556)
        '
        'pagObrigatorio
        '
        Me.pagObrigatorio.Name = "pagObrigatorio"
        Me.pagObrigatorio.Size = New System.Drawing.Size(542, 556)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciFrame, Me.lciMenu, Me.lciGrid, Me.lciTotal, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.lciTextoTotal, Me.lciCodigo, Me.lciObservacao, Me.lciDescricao, Me.lciUnd, Me.lciPrecoVenda})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1024, 768)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciFrame
        '
        Me.lciFrame.Control = Me.navFrame
        Me.lciFrame.Location = New System.Drawing.Point(274, 208)
        Me.lciFrame.MinSize = New System.Drawing.Size(204, 24)
        Me.lciFrame.Name = "lciFrame"
        Me.lciFrame.Size = New System.Drawing.Size(546, 560)
        Me.lciFrame.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFrame.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFrame.TextVisible = False
        '
        'lciMenu
        '
        Me.lciMenu.Control = Me.tbMenu
        Me.lciMenu.Location = New System.Drawing.Point(820, 208)
        Me.lciMenu.MaxSize = New System.Drawing.Size(204, 0)
        Me.lciMenu.MinSize = New System.Drawing.Size(204, 24)
        Me.lciMenu.Name = "lciMenu"
        Me.lciMenu.Size = New System.Drawing.Size(204, 560)
        Me.lciMenu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMenu.TextSize = New System.Drawing.Size(0, 0)
        Me.lciMenu.TextVisible = False
        '
        'lciGrid
        '
        Me.lciGrid.Control = Me.grdControlProdutos
        Me.lciGrid.Location = New System.Drawing.Point(0, 208)
        Me.lciGrid.MaxSize = New System.Drawing.Size(274, 0)
        Me.lciGrid.MinSize = New System.Drawing.Size(274, 24)
        Me.lciGrid.Name = "lciGrid"
        Me.lciGrid.Size = New System.Drawing.Size(274, 495)
        Me.lciGrid.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrid.TextVisible = False
        '
        'lciTotal
        '
        Me.lciTotal.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTotal.AppearanceItemCaption.Options.UseFont = True
        Me.lciTotal.Control = Me.lblTotal
        Me.lciTotal.Location = New System.Drawing.Point(97, 703)
        Me.lciTotal.MaxSize = New System.Drawing.Size(0, 65)
        Me.lciTotal.MinSize = New System.Drawing.Size(1, 65)
        Me.lciTotal.Name = "lciTotal"
        Me.lciTotal.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciTotal.Size = New System.Drawing.Size(177, 65)
        Me.lciTotal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTotal.Text = "Total"
        Me.lciTotal.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTotal.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.tituloForm
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 80)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(203, 80)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(-2, 0, 0, 0)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(954, 80)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnFechar
        Me.LayoutControlItem2.Location = New System.Drawing.Point(954, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'lciTextoTotal
        '
        Me.lciTextoTotal.AppearanceItemCaption.BackColor = System.Drawing.Color.Transparent
        Me.lciTextoTotal.AppearanceItemCaption.Options.UseBackColor = True
        Me.lciTextoTotal.Control = Me.LabelControl1
        Me.lciTextoTotal.Location = New System.Drawing.Point(0, 703)
        Me.lciTextoTotal.MinSize = New System.Drawing.Size(1, 65)
        Me.lciTextoTotal.Name = "lciTextoTotal"
        Me.lciTextoTotal.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciTextoTotal.Size = New System.Drawing.Size(97, 65)
        Me.lciTextoTotal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTextoTotal.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTextoTotal.TextVisible = False
        '
        'lciCodigo
        '
        Me.lciCodigo.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCodigo.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciCodigo.AppearanceItemCaption.Options.UseFont = True
        Me.lciCodigo.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciCodigo.Control = Me.txtCodigo
        Me.lciCodigo.Location = New System.Drawing.Point(0, 80)
        Me.lciCodigo.MaxSize = New System.Drawing.Size(158, 83)
        Me.lciCodigo.MinSize = New System.Drawing.Size(158, 83)
        Me.lciCodigo.Name = "lciCodigo"
        Me.lciCodigo.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 2, 2, 2)
        Me.lciCodigo.Size = New System.Drawing.Size(158, 83)
        Me.lciCodigo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCodigo.Text = "Código"
        Me.lciCodigo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCodigo.TextSize = New System.Drawing.Size(84, 19)
        '
        'lciObservacao
        '
        Me.lciObservacao.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciObservacao.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciObservacao.AppearanceItemCaption.Options.UseFont = True
        Me.lciObservacao.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciObservacao.Control = Me.cboObservacao
        Me.lciObservacao.Location = New System.Drawing.Point(158, 80)
        Me.lciObservacao.MinSize = New System.Drawing.Size(153, 54)
        Me.lciObservacao.Name = "lciObservacao"
        Me.lciObservacao.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.lciObservacao.Size = New System.Drawing.Size(866, 83)
        Me.lciObservacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciObservacao.Text = "Observação"
        Me.lciObservacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciObservacao.TextSize = New System.Drawing.Size(84, 19)
        '
        'lciDescricao
        '
        Me.lciDescricao.Control = Me.lblDescricao
        Me.lciDescricao.Location = New System.Drawing.Point(0, 163)
        Me.lciDescricao.MaxSize = New System.Drawing.Size(0, 45)
        Me.lciDescricao.MinSize = New System.Drawing.Size(70, 45)
        Me.lciDescricao.Name = "lciDescricao"
        Me.lciDescricao.Size = New System.Drawing.Size(800, 45)
        Me.lciDescricao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDescricao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciDescricao.TextVisible = False
        '
        'lciUnd
        '
        Me.lciUnd.Control = Me.lblUnidade
        Me.lciUnd.Location = New System.Drawing.Point(800, 163)
        Me.lciUnd.MaxSize = New System.Drawing.Size(70, 0)
        Me.lciUnd.MinSize = New System.Drawing.Size(64, 17)
        Me.lciUnd.Name = "lciUnd"
        Me.lciUnd.Size = New System.Drawing.Size(70, 45)
        Me.lciUnd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciUnd.TextSize = New System.Drawing.Size(0, 0)
        Me.lciUnd.TextVisible = False
        '
        'lciPrecoVenda
        '
        Me.lciPrecoVenda.Control = Me.lblPrecoVenda
        Me.lciPrecoVenda.Location = New System.Drawing.Point(870, 163)
        Me.lciPrecoVenda.MaxSize = New System.Drawing.Size(154, 0)
        Me.lciPrecoVenda.MinSize = New System.Drawing.Size(154, 17)
        Me.lciPrecoVenda.Name = "lciPrecoVenda"
        Me.lciPrecoVenda.Size = New System.Drawing.Size(154, 45)
        Me.lciPrecoVenda.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPrecoVenda.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPrecoVenda.TextVisible = False
        '
        'frm_hamburguer_lancamento
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_hamburguer_lancamento"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hamburguer Lançamento"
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
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTextoTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCodigo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDescricao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciUnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPrecoVenda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents navFrame As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents pagAdicionais As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents pagObrigatorio As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents lciFrame As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlProdutos As DevExpress.XtraGrid.GridControl
    Friend WithEvents lciGrid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tvProdutos As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents tbMenu As DevExpress.XtraBars.Navigation.TileBar
    Friend WithEvents lciMenu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents descricao As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents qtd As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents precoUnitario As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents btnExcluir As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents sequencia As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents obs As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciTotal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tituloForm As GwTituloSuperiorBranco
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFechar As GwBotaoMenuFechar
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciTextoTotal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtCodigo As GwTextComLinha
    Friend WithEvents lciCodigo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboObservacao As GwComboComLinha
    Friend WithEvents lciObservacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblDescricao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciDescricao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblPrecoVenda As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUnidade As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciUnd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPrecoVenda As DevExpress.XtraLayout.LayoutControlItem
End Class
