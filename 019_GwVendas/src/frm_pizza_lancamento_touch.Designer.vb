<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pizza_lancamento_touch
    Inherits DevExpress.XtraEditors.XtraForm

    'descartar substituições de formulário para limpar a lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_pizza_lancamento_touch))
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim PieSeriesView1 As DevExpress.XtraCharts.PieSeriesView = New DevExpress.XtraCharts.PieSeriesView()
        Dim ContextButton1 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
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
        Dim TileViewItemElement9 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.codigo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.descricao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.preco = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.qtdTexto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.total = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.btnexclui = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.titulo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.sequencia = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.obs = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.lblPrecoVenda = New DevExpress.XtraEditors.LabelControl()
        Me.lblUnidade = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescricao = New DevExpress.XtraEditors.LabelControl()
        Me.cboObservacao = New GwVendas.GwComboComLinha()
        Me.txtQtd = New GwVendas.GwTextComLinha()
        Me.txtCodigo = New GwVendas.GwTextComLinha()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnFechar = New GwFormControles.GwBotaoMenuFechar()
        Me.tituloForm = New GwFormControles.GwTituloSuperiorBranco()
        Me.chcMapa = New DevExpress.XtraCharts.ChartControl()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.navFrame = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.pagMontagem = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.pagObrigatorio = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.pagAdicionais = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.tvProdutos = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.tbMenu = New DevExpress.XtraBars.Navigation.TileBar()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMenu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMapaOk = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMapa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTextoTotal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCodigoProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciQtd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciObservacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDescricaoProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciUnidade = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPrecoVenda = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.chcMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PieSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.navFrame, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.navFrame.SuspendLayout()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMapaOk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTextoTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCodigoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciQtd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDescricaoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciUnidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPrecoVenda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'codigo
        '
        Me.codigo.Caption = "Código"
        Me.codigo.FieldName = "codigo"
        Me.codigo.Name = "codigo"
        Me.codigo.Visible = True
        Me.codigo.VisibleIndex = 0
        '
        'descricao
        '
        Me.descricao.Caption = "descricao"
        Me.descricao.FieldName = "descricao"
        Me.descricao.Name = "descricao"
        Me.descricao.Visible = True
        Me.descricao.VisibleIndex = 1
        '
        'preco
        '
        Me.preco.Caption = "preco"
        Me.preco.DisplayFormat.FormatString = "{0:c2}"
        Me.preco.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.preco.FieldName = "precoUnitario"
        Me.preco.Name = "preco"
        Me.preco.Visible = True
        Me.preco.VisibleIndex = 2
        '
        'qtdTexto
        '
        Me.qtdTexto.Caption = "qtdTexto"
        Me.qtdTexto.FieldName = "qtdTexto"
        Me.qtdTexto.Name = "qtdTexto"
        Me.qtdTexto.Visible = True
        Me.qtdTexto.VisibleIndex = 3
        '
        'total
        '
        Me.total.Caption = "total"
        Me.total.DisplayFormat.FormatString = "{0:c2}"
        Me.total.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.total.FieldName = "total"
        Me.total.Name = "total"
        Me.total.Visible = True
        Me.total.VisibleIndex = 4
        '
        'btnexclui
        '
        Me.btnexclui.FieldName = "btnexclui"
        Me.btnexclui.ImageOptions.Image = CType(resources.GetObject("btnexclui.ImageOptions.Image"), System.Drawing.Image)
        Me.btnexclui.Name = "btnexclui"
        Me.btnexclui.Visible = True
        Me.btnexclui.VisibleIndex = 5
        '
        'titulo
        '
        Me.titulo.Caption = "titulo"
        Me.titulo.FieldName = "titulo"
        Me.titulo.Name = "titulo"
        Me.titulo.Visible = True
        Me.titulo.VisibleIndex = 6
        '
        'sequencia
        '
        Me.sequencia.Caption = "sequencia"
        Me.sequencia.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.sequencia.FieldName = "sequencia"
        Me.sequencia.Name = "sequencia"
        Me.sequencia.Visible = True
        Me.sequencia.VisibleIndex = 7
        '
        'obs
        '
        Me.obs.Caption = "obs"
        Me.obs.FieldName = "obs"
        Me.obs.Name = "obs"
        Me.obs.Visible = True
        Me.obs.VisibleIndex = 8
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
        Me.lcBase.Controls.Add(Me.LabelControl1)
        Me.lcBase.Controls.Add(Me.btnFechar)
        Me.lcBase.Controls.Add(Me.tituloForm)
        Me.lcBase.Controls.Add(Me.chcMapa)
        Me.lcBase.Controls.Add(Me.lblTotal)
        Me.lcBase.Controls.Add(Me.navFrame)
        Me.lcBase.Controls.Add(Me.grdControlProdutos)
        Me.lcBase.Controls.Add(Me.tbMenu)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 0)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1037, 385, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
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
        Me.lblPrecoVenda.Location = New System.Drawing.Point(872, 169)
        Me.lblPrecoVenda.Name = "lblPrecoVenda"
        Me.lblPrecoVenda.Size = New System.Drawing.Size(150, 41)
        Me.lblPrecoVenda.TabIndex = 18
        Me.lblPrecoVenda.Text = "0,00"
        '
        'lblUnidade
        '
        Me.lblUnidade.Appearance.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnidade.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.lblUnidade.Appearance.Options.UseFont = True
        Me.lblUnidade.Appearance.Options.UseForeColor = True
        Me.lblUnidade.Appearance.Options.UseTextOptions = True
        Me.lblUnidade.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblUnidade.Location = New System.Drawing.Point(808, 169)
        Me.lblUnidade.Name = "lblUnidade"
        Me.lblUnidade.Size = New System.Drawing.Size(60, 41)
        Me.lblUnidade.TabIndex = 17
        Me.lblUnidade.Text = "UN"
        '
        'lblDescricao
        '
        Me.lblDescricao.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricao.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.lblDescricao.Appearance.Options.UseFont = True
        Me.lblDescricao.Appearance.Options.UseForeColor = True
        Me.lblDescricao.Location = New System.Drawing.Point(2, 169)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Size = New System.Drawing.Size(802, 41)
        Me.lblDescricao.TabIndex = 16
        Me.lblDescricao.Text = "LabelControl2"
        '
        'cboObservacao
        '
        Me.cboObservacao.Location = New System.Drawing.Point(260, 108)
        Me.cboObservacao.Margin = New System.Windows.Forms.Padding(0)
        Me.cboObservacao.MaximumSize = New System.Drawing.Size(0, 50)
        Me.cboObservacao.MinimumSize = New System.Drawing.Size(50, 50)
        Me.cboObservacao.Name = "cboObservacao"
        Me.cboObservacao.Size = New System.Drawing.Size(754, 50)
        Me.cboObservacao.TabIndex = 15
        '
        'txtQtd
        '
        Me.txtQtd.BackColor = System.Drawing.Color.White
        Me.txtQtd.Location = New System.Drawing.Point(156, 108)
        Me.txtQtd.Margin = New System.Windows.Forms.Padding(0)
        Me.txtQtd.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtQtd.MinimumSize = New System.Drawing.Size(50, 50)
        Me.txtQtd.Name = "txtQtd"
        Me.txtQtd.Size = New System.Drawing.Size(100, 50)
        Me.txtQtd.TabIndex = 14
        '
        'txtCodigo
        '
        Me.txtCodigo.BackColor = System.Drawing.Color.White
        Me.txtCodigo.Location = New System.Drawing.Point(10, 108)
        Me.txtCodigo.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCodigo.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtCodigo.MinimumSize = New System.Drawing.Size(50, 50)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(142, 50)
        Me.txtCodigo.TabIndex = 13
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
        Me.LabelControl1.Location = New System.Drawing.Point(0, 699)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(99, 69)
        Me.LabelControl1.TabIndex = 12
        Me.LabelControl1.Text = "   Total"
        '
        'btnFechar
        '
        Me.btnFechar.Location = New System.Drawing.Point(954, 0)
        Me.btnFechar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFechar.MaximumSize = New System.Drawing.Size(70, 84)
        Me.btnFechar.MinimumSize = New System.Drawing.Size(70, 84)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(70, 84)
        Me.btnFechar.TabIndex = 11
        '
        'tituloForm
        '
        Me.tituloForm.BackColor = System.Drawing.Color.White
        Me.tituloForm.Location = New System.Drawing.Point(0, 0)
        Me.tituloForm.Name = "tituloForm"
        Me.tituloForm.Size = New System.Drawing.Size(954, 84)
        Me.tituloForm.TabIndex = 10
        '
        'chcMapa
        '
        Me.chcMapa.Legend.Name = "Default Legend"
        Me.chcMapa.Location = New System.Drawing.Point(2, 214)
        Me.chcMapa.Name = "chcMapa"
        Series1.LegendName = "Default Legend"
        Series1.Name = "Series 1"
        Series1.View = PieSeriesView1
        Me.chcMapa.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1}
        Me.chcMapa.SeriesTemplate.LegendName = "Default Legend"
        Me.chcMapa.Size = New System.Drawing.Size(270, 250)
        Me.chcMapa.TabIndex = 9
        '
        'lblTotal
        '
        Me.lblTotal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblTotal.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTotal.Appearance.Options.UseBackColor = True
        Me.lblTotal.Appearance.Options.UseFont = True
        Me.lblTotal.Appearance.Options.UseForeColor = True
        Me.lblTotal.Appearance.Options.UseTextOptions = True
        Me.lblTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotal.ImageOptions.Image = My.Resources.Resources.bg_total_exportado_r1_c2
        Me.lblTotal.Location = New System.Drawing.Point(99, 699)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.lblTotal.Size = New System.Drawing.Size(175, 69)
        Me.lblTotal.TabIndex = 8
        Me.lblTotal.Text = "0,00"
        '
        'navFrame
        '
        Me.navFrame.Appearance.BackColor = System.Drawing.Color.White
        Me.navFrame.Appearance.Options.UseBackColor = True
        Me.navFrame.Controls.Add(Me.pagMontagem)
        Me.navFrame.Controls.Add(Me.pagObrigatorio)
        Me.navFrame.Controls.Add(Me.pagAdicionais)
        Me.navFrame.Location = New System.Drawing.Point(276, 214)
        Me.navFrame.Name = "navFrame"
        Me.navFrame.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.pagMontagem, Me.pagObrigatorio, Me.pagAdicionais})
        Me.navFrame.SelectedPage = Me.pagMontagem
        Me.navFrame.Size = New System.Drawing.Size(542, 552)
        Me.navFrame.TabIndex = 7
        Me.navFrame.Text = "NavigationFrame1"
        Me.navFrame.TransitionAnimationProperties.FrameInterval = 1000
        '
        'pagMontagem
        '
        Me.pagMontagem.Caption = "pagMontagem"
        Me.pagMontagem.Name = "pagMontagem"
        Me.pagMontagem.Size = New System.Drawing.Size(542, 552)
        '
        'pagObrigatorio
        '
        Me.pagObrigatorio.Caption = "pagObrigatorio"
        Me.pagObrigatorio.Name = "pagObrigatorio"
        Me.pagObrigatorio.Size = New System.Drawing.Size(542, 552)
        '
        'pagAdicionais
        '
        Me.pagAdicionais.Caption = "pagAdicionais"
        Me.pagAdicionais.Name = "pagAdicionais"
        Me.pagAdicionais.Size = New System.Drawing.Size(542, 552)
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(2, 468)
        Me.grdControlProdutos.MainView = Me.tvProdutos
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(270, 229)
        Me.grdControlProdutos.TabIndex = 6
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvProdutos})
        '
        'tvProdutos
        '
        Me.tvProdutos.Appearance.EmptySpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tvProdutos.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tvProdutos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.codigo, Me.descricao, Me.preco, Me.qtdTexto, Me.total, Me.btnexclui, Me.titulo, Me.sequencia, Me.obs})
        ContextButton1.AlignmentOptions.Panel = DevExpress.Utils.ContextItemPanel.Top
        ContextButton1.AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Far
        ContextButton1.Id = New System.Guid("c477074d-62b2-41de-877c-e6cb58339d65")
        ContextButton1.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ContextButton1.Name = "btnexclui"
        ContextButton1.Padding = New System.Windows.Forms.Padding(0, -2, 5, 0)
        Me.tvProdutos.ContextButtons.Add(ContextButton1)
        Me.tvProdutos.GridControl = Me.grdControlProdutos
        Me.tvProdutos.Name = "tvProdutos"
        Me.tvProdutos.OptionsTiles.IndentBetweenGroups = 2
        Me.tvProdutos.OptionsTiles.IndentBetweenItems = 2
        Me.tvProdutos.OptionsTiles.ItemSize = New System.Drawing.Size(248, 63)
        Me.tvProdutos.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvProdutos.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.tvProdutos.OptionsTiles.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollBar
        TableColumnDefinition1.Length.Value = 118.0R
        TableColumnDefinition2.Length.Value = 66.0R
        TableColumnDefinition3.Length.Value = 40.0R
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition1)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition2)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition3)
        TableRowDefinition1.Length.Value = 29.0R
        TableRowDefinition2.Length.Value = 18.0R
        Me.tvProdutos.TileRows.Add(TableRowDefinition1)
        Me.tvProdutos.TileRows.Add(TableRowDefinition2)
        TableSpan1.ColumnIndex = 2
        TableSpan1.RowSpan = 2
        TableSpan2.RowSpan = 2
        Me.tvProdutos.TileSpans.Add(TableSpan1)
        Me.tvProdutos.TileSpans.Add(TableSpan2)
        TileViewItemElement1.Column = Me.codigo
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.RowIndex = 1
        TileViewItemElement1.Text = "codigo"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.TextVisible = False
        TileViewItemElement2.Column = Me.descricao
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement2.Text = "descricao"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement3.Column = Me.preco
        TileViewItemElement3.ColumnIndex = 1
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement3.RowIndex = 1
        TileViewItemElement3.Text = "preco"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement4.Column = Me.qtdTexto
        TileViewItemElement4.ColumnIndex = 2
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement4.Name = "qtdTexto"
        TileViewItemElement4.Text = "qtdTexto"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement5.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement5.Appearance.Normal.Options.UseFont = True
        TileViewItemElement5.Column = Me.total
        TileViewItemElement5.ColumnIndex = 1
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement5.Text = "total"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement6.Column = Me.btnexclui
        TileViewItemElement6.ColumnIndex = 2
        TileViewItemElement6.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement6.RowIndex = 1
        TileViewItemElement6.Text = "btnexclui"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileViewItemElement7.Column = Me.titulo
        TileViewItemElement7.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement7.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement7.Text = "titulo"
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement7.TextVisible = False
        TileViewItemElement8.Column = Me.sequencia
        TileViewItemElement8.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement8.Text = "sequencia"
        TileViewItemElement8.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement8.TextVisible = False
        TileViewItemElement9.Column = Me.obs
        TileViewItemElement9.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement9.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement9.Text = "obs"
        TileViewItemElement9.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement1)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement2)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement3)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement4)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement5)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement6)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement7)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement8)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement9)
        '
        'tbMenu
        '
        Me.tbMenu.AllowDrag = False
        Me.tbMenu.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tbMenu.Location = New System.Drawing.Point(822, 214)
        Me.tbMenu.Name = "tbMenu"
        Me.tbMenu.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbMenu.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tbMenu.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollButtons
        Me.tbMenu.ShowItemShadow = True
        Me.tbMenu.Size = New System.Drawing.Size(200, 552)
        Me.tbMenu.TabIndex = 4
        Me.tbMenu.Text = "TileBar1"
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.lciMenu, Me.lciGrid, Me.lciMapaOk, Me.lciMapa, Me.lciTitulo, Me.lciBtnFechar, Me.lciTextoTotal, Me.lciCodigoProduto, Me.lciQtd, Me.lciObservacao, Me.lciDescricaoProduto, Me.lciUnidade, Me.lciPrecoVenda})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgBase.Size = New System.Drawing.Size(1024, 768)
        Me.lcgBase.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.navFrame
        Me.LayoutControlItem1.Location = New System.Drawing.Point(274, 212)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(203, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(546, 556)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'lciMenu
        '
        Me.lciMenu.Control = Me.tbMenu
        Me.lciMenu.Location = New System.Drawing.Point(820, 212)
        Me.lciMenu.MaxSize = New System.Drawing.Size(204, 0)
        Me.lciMenu.MinSize = New System.Drawing.Size(204, 24)
        Me.lciMenu.Name = "lciMenu"
        Me.lciMenu.Size = New System.Drawing.Size(204, 556)
        Me.lciMenu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMenu.TextSize = New System.Drawing.Size(0, 0)
        Me.lciMenu.TextVisible = False
        '
        'lciGrid
        '
        Me.lciGrid.Control = Me.grdControlProdutos
        Me.lciGrid.Location = New System.Drawing.Point(0, 466)
        Me.lciGrid.MaxSize = New System.Drawing.Size(274, 0)
        Me.lciGrid.MinSize = New System.Drawing.Size(274, 24)
        Me.lciGrid.Name = "lciGrid"
        Me.lciGrid.Size = New System.Drawing.Size(274, 233)
        Me.lciGrid.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrid.TextVisible = False
        '
        'lciMapaOk
        '
        Me.lciMapaOk.Control = Me.chcMapa
        Me.lciMapaOk.Location = New System.Drawing.Point(0, 212)
        Me.lciMapaOk.MaxSize = New System.Drawing.Size(0, 254)
        Me.lciMapaOk.MinSize = New System.Drawing.Size(104, 254)
        Me.lciMapaOk.Name = "lciMapaOk"
        Me.lciMapaOk.Size = New System.Drawing.Size(274, 254)
        Me.lciMapaOk.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMapaOk.TextSize = New System.Drawing.Size(0, 0)
        Me.lciMapaOk.TextVisible = False
        Me.lciMapaOk.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciMapa
        '
        Me.lciMapa.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciMapa.AppearanceItemCaption.Options.UseFont = True
        Me.lciMapa.Control = Me.lblTotal
        Me.lciMapa.Location = New System.Drawing.Point(99, 699)
        Me.lciMapa.MaxSize = New System.Drawing.Size(0, 69)
        Me.lciMapa.MinSize = New System.Drawing.Size(70, 69)
        Me.lciMapa.Name = "lciMapa"
        Me.lciMapa.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciMapa.Size = New System.Drawing.Size(175, 69)
        Me.lciMapa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMapa.Text = "Total"
        Me.lciMapa.TextSize = New System.Drawing.Size(0, 0)
        Me.lciMapa.TextVisible = False
        '
        'lciTitulo
        '
        Me.lciTitulo.Control = Me.tituloForm
        Me.lciTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciTitulo.MaxSize = New System.Drawing.Size(0, 84)
        Me.lciTitulo.MinSize = New System.Drawing.Size(203, 84)
        Me.lciTitulo.Name = "lciTitulo"
        Me.lciTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciTitulo.Size = New System.Drawing.Size(954, 84)
        Me.lciTitulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTitulo.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.Location = New System.Drawing.Point(954, 0)
        Me.lciBtnFechar.MaxSize = New System.Drawing.Size(80, 80)
        Me.lciBtnFechar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(70, 84)
        Me.lciBtnFechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'lciTextoTotal
        '
        Me.lciTextoTotal.Control = Me.LabelControl1
        Me.lciTextoTotal.Location = New System.Drawing.Point(0, 699)
        Me.lciTextoTotal.MinSize = New System.Drawing.Size(70, 17)
        Me.lciTextoTotal.Name = "lciTextoTotal"
        Me.lciTextoTotal.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciTextoTotal.Size = New System.Drawing.Size(99, 69)
        Me.lciTextoTotal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTextoTotal.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTextoTotal.TextVisible = False
        '
        'lciCodigoProduto
        '
        Me.lciCodigoProduto.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCodigoProduto.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciCodigoProduto.AppearanceItemCaption.Options.UseFont = True
        Me.lciCodigoProduto.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciCodigoProduto.Control = Me.txtCodigo
        Me.lciCodigoProduto.Location = New System.Drawing.Point(0, 84)
        Me.lciCodigoProduto.MaxSize = New System.Drawing.Size(154, 83)
        Me.lciCodigoProduto.MinSize = New System.Drawing.Size(154, 83)
        Me.lciCodigoProduto.Name = "lciCodigoProduto"
        Me.lciCodigoProduto.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 2, 2, 2)
        Me.lciCodigoProduto.Size = New System.Drawing.Size(154, 83)
        Me.lciCodigoProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCodigoProduto.Text = "Código"
        Me.lciCodigoProduto.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciCodigoProduto.TextSize = New System.Drawing.Size(84, 19)
        '
        'lciQtd
        '
        Me.lciQtd.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciQtd.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciQtd.AppearanceItemCaption.Options.UseFont = True
        Me.lciQtd.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciQtd.Control = Me.txtQtd
        Me.lciQtd.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciQtd.Location = New System.Drawing.Point(154, 84)
        Me.lciQtd.MaxSize = New System.Drawing.Size(104, 83)
        Me.lciQtd.MinSize = New System.Drawing.Size(104, 83)
        Me.lciQtd.Name = "lciQtd"
        Me.lciQtd.Size = New System.Drawing.Size(104, 83)
        Me.lciQtd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciQtd.Text = "Qtd"
        Me.lciQtd.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciQtd.TextSize = New System.Drawing.Size(84, 19)
        Me.lciQtd.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciObservacao
        '
        Me.lciObservacao.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciObservacao.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciObservacao.AppearanceItemCaption.Options.UseFont = True
        Me.lciObservacao.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciObservacao.Control = Me.cboObservacao
        Me.lciObservacao.Location = New System.Drawing.Point(258, 84)
        Me.lciObservacao.MinSize = New System.Drawing.Size(153, 77)
        Me.lciObservacao.Name = "lciObservacao"
        Me.lciObservacao.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.lciObservacao.Size = New System.Drawing.Size(766, 83)
        Me.lciObservacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciObservacao.Text = "Observação"
        Me.lciObservacao.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciObservacao.TextSize = New System.Drawing.Size(84, 19)
        '
        'lciDescricaoProduto
        '
        Me.lciDescricaoProduto.Control = Me.lblDescricao
        Me.lciDescricaoProduto.Location = New System.Drawing.Point(0, 167)
        Me.lciDescricaoProduto.MaxSize = New System.Drawing.Size(0, 45)
        Me.lciDescricaoProduto.MinSize = New System.Drawing.Size(70, 45)
        Me.lciDescricaoProduto.Name = "lciDescricaoProduto"
        Me.lciDescricaoProduto.Size = New System.Drawing.Size(806, 45)
        Me.lciDescricaoProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDescricaoProduto.TextSize = New System.Drawing.Size(0, 0)
        Me.lciDescricaoProduto.TextVisible = False
        '
        'lciUnidade
        '
        Me.lciUnidade.Control = Me.lblUnidade
        Me.lciUnidade.Location = New System.Drawing.Point(806, 167)
        Me.lciUnidade.MaxSize = New System.Drawing.Size(64, 45)
        Me.lciUnidade.MinSize = New System.Drawing.Size(64, 45)
        Me.lciUnidade.Name = "lciUnidade"
        Me.lciUnidade.Size = New System.Drawing.Size(64, 45)
        Me.lciUnidade.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciUnidade.Text = "UN"
        Me.lciUnidade.TextSize = New System.Drawing.Size(0, 0)
        Me.lciUnidade.TextVisible = False
        '
        'lciPrecoVenda
        '
        Me.lciPrecoVenda.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciPrecoVenda.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.lciPrecoVenda.AppearanceItemCaption.Options.UseFont = True
        Me.lciPrecoVenda.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciPrecoVenda.Control = Me.lblPrecoVenda
        Me.lciPrecoVenda.Location = New System.Drawing.Point(870, 167)
        Me.lciPrecoVenda.MaxSize = New System.Drawing.Size(154, 0)
        Me.lciPrecoVenda.MinSize = New System.Drawing.Size(154, 17)
        Me.lciPrecoVenda.Name = "lciPrecoVenda"
        Me.lciPrecoVenda.Size = New System.Drawing.Size(154, 45)
        Me.lciPrecoVenda.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPrecoVenda.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPrecoVenda.TextVisible = False
        '
        'frm_pizza_lancamento_touch
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_pizza_lancamento_touch"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lançamento Pizza"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(PieSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chcMapa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.navFrame, System.ComponentModel.ISupportInitialize).EndInit()
        Me.navFrame.ResumeLayout(False)
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMapaOk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMapa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTextoTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCodigoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciQtd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDescricaoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciUnidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPrecoVenda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
	Friend WithEvents tbMenu As DevExpress.XtraBars.Navigation.TileBar
	Friend WithEvents lciMenu As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents grdControlProdutos As DevExpress.XtraGrid.GridControl
	Friend WithEvents tvProdutos As DevExpress.XtraGrid.Views.Tile.TileView
	Friend WithEvents lciGrid As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents navFrame As DevExpress.XtraBars.Navigation.NavigationFrame
	Friend WithEvents pagMontagem As DevExpress.XtraBars.Navigation.NavigationPage
	Friend WithEvents pagObrigatorio As DevExpress.XtraBars.Navigation.NavigationPage
	Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents pagAdicionais As DevExpress.XtraBars.Navigation.NavigationPage
	Friend WithEvents codigo As DevExpress.XtraGrid.Columns.TileViewColumn
	Friend WithEvents descricao As DevExpress.XtraGrid.Columns.TileViewColumn
	Friend WithEvents preco As DevExpress.XtraGrid.Columns.TileViewColumn
	Friend WithEvents qtdTexto As DevExpress.XtraGrid.Columns.TileViewColumn
	Friend WithEvents total As DevExpress.XtraGrid.Columns.TileViewColumn
	Friend WithEvents btnexclui As DevExpress.XtraGrid.Columns.TileViewColumn
	Friend WithEvents titulo As DevExpress.XtraGrid.Columns.TileViewColumn
	Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sequencia As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents obs As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents chcMapa As DevExpress.XtraCharts.ChartControl
    Friend WithEvents lciMapaOk As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents lciMapa As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents tituloForm As GwTituloSuperiorBranco
	Friend WithEvents lciTitulo As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents btnFechar As GwFormControles.GwBotaoMenuFechar
	Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents lciTextoTotal As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents txtCodigo As GwVendas.GwTextComLinha
	Friend WithEvents lciCodigoProduto As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents txtQtd As GwVendas.GwTextComLinha
	Friend WithEvents lciQtd As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents cboObservacao As GwVendas.GwComboComLinha
	Friend WithEvents lciObservacao As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents lblUnidade As DevExpress.XtraEditors.LabelControl
	Friend WithEvents lblDescricao As DevExpress.XtraEditors.LabelControl
	Friend WithEvents lciDescricaoProduto As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents lciUnidade As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents lblPrecoVenda As DevExpress.XtraEditors.LabelControl
	Friend WithEvents lciPrecoVenda As DevExpress.XtraLayout.LayoutControlItem
End Class
