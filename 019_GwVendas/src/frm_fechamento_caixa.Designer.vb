<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_fechamento_caixa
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_fechamento_caixa))
        Dim ContextButton2 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement6 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TableColumnDefinition4 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition5 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement7 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement8 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement9 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement10 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.idPag = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.descricao_pag = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tipo_pag = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.valor = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.btnExcluir = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.id = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.descricao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tipo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.lblTextoTotal = New DevExpress.XtraEditors.LabelControl()
        Me.txtTrocoNew = New GwTextComLinha()
        Me.txtValorNew = New GwTextComLinha()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.grdControlLancados = New DevExpress.XtraGrid.GridControl()
        Me.tvLancados = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.pcTeclado = New DevExpress.XtraEditors.PanelControl()
        Me.grdControlPagamentos = New DevExpress.XtraGrid.GridControl()
        Me.tvPagamentos = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciFormasPagamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTeclado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLancados = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTotalLancado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciValorNew = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTrocoNew = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTextoTotal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.GwBotoesRodape1 = New GwContoles.GwBotoesRodape()
        Me.btnCalculadoraNew = New GwContoles.GwBotoesRodape()
        Me.btnFechamentoNew = New GwContoles.GwBotoesRodape()
        Me.lcgRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnRealizarFechamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCalculadora = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnContadorMoeda = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New GwBotaoMenuFechar()
        Me.tituloForm = New GwTituloSuperiorBranco()
        Me.lcgTitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlLancados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvLancados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPagamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvPagamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFormasPagamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLancados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTotalLancado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciValorNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTrocoNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTextoTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnRealizarFechamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCalculadora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnContadorMoeda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseTitulo.SuspendLayout()
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'idPag
        '
        Me.idPag.Caption = "id"
        Me.idPag.FieldName = "id"
        Me.idPag.Name = "idPag"
        Me.idPag.Visible = True
        Me.idPag.VisibleIndex = 0
        '
        'descricao_pag
        '
        Me.descricao_pag.Caption = "descricao_pag"
        Me.descricao_pag.FieldName = "descricao_pag"
        Me.descricao_pag.Name = "descricao_pag"
        Me.descricao_pag.Visible = True
        Me.descricao_pag.VisibleIndex = 1
        '
        'tipo_pag
        '
        Me.tipo_pag.Caption = "tipo_pag"
        Me.tipo_pag.FieldName = "tipo_pag"
        Me.tipo_pag.Name = "tipo_pag"
        Me.tipo_pag.Visible = True
        Me.tipo_pag.VisibleIndex = 2
        '
        'valor
        '
        Me.valor.Caption = "valor"
        Me.valor.DisplayFormat.FormatString = "{0:c2}"
        Me.valor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valor.FieldName = "valor"
        Me.valor.Name = "valor"
        Me.valor.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "valor", "{0:c2}")})
        Me.valor.Visible = True
        Me.valor.VisibleIndex = 3
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "btnExcluir"
        Me.btnExcluir.FieldName = "btnExcluir"
        Me.btnExcluir.ImageOptions.Image = CType(resources.GetObject("btnExcluir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.Visible = True
        Me.btnExcluir.VisibleIndex = 4
        '
        'id
        '
        Me.id.Caption = "id"
        Me.id.FieldName = "id"
        Me.id.Name = "id"
        Me.id.Visible = True
        Me.id.VisibleIndex = 0
        '
        'descricao
        '
        Me.descricao.Caption = "descricao"
        Me.descricao.FieldName = "descricao"
        Me.descricao.Name = "descricao"
        Me.descricao.Visible = True
        Me.descricao.VisibleIndex = 1
        '
        'tipo
        '
        Me.tipo.Caption = "tipo"
        Me.tipo.FieldName = "tipo"
        Me.tipo.Name = "tipo"
        Me.tipo.Visible = True
        Me.tipo.VisibleIndex = 2
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.lblTextoTotal)
        Me.lcBase.Controls.Add(Me.txtTrocoNew)
        Me.lcBase.Controls.Add(Me.txtValorNew)
        Me.lcBase.Controls.Add(Me.lblTotal)
        Me.lcBase.Controls.Add(Me.grdControlLancados)
        Me.lcBase.Controls.Add(Me.pcTeclado)
        Me.lcBase.Controls.Add(Me.grdControlPagamentos)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1063, 386, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.LayoutControlGroup1
        Me.lcBase.Size = New System.Drawing.Size(1008, 502)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'lblTextoTotal
        '
        Me.lblTextoTotal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.lblTextoTotal.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTextoTotal.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTextoTotal.Appearance.Options.UseBackColor = True
        Me.lblTextoTotal.Appearance.Options.UseFont = True
        Me.lblTextoTotal.Appearance.Options.UseForeColor = True
        Me.lblTextoTotal.ImageOptions.Image = My.Resources.Resources.bg_total_exportado_r1_c1
        Me.lblTextoTotal.Location = New System.Drawing.Point(602, 448)
        Me.lblTextoTotal.Name = "lblTextoTotal"
        Me.lblTextoTotal.Size = New System.Drawing.Size(103, 44)
        Me.lblTextoTotal.TabIndex = 10
        Me.lblTextoTotal.Text = "   Total"
        '
        'txtTrocoNew
        '
        Me.txtTrocoNew.BackColor = System.Drawing.Color.White
        Me.txtTrocoNew.Location = New System.Drawing.Point(368, 322)
        Me.txtTrocoNew.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTrocoNew.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtTrocoNew.MinimumSize = New System.Drawing.Size(0, 50)
        Me.txtTrocoNew.Name = "txtTrocoNew"
        Me.txtTrocoNew.Size = New System.Drawing.Size(230, 50)
        Me.txtTrocoNew.TabIndex = 9
        '
        'txtValorNew
        '
        Me.txtValorNew.BackColor = System.Drawing.Color.White
        Me.txtValorNew.Location = New System.Drawing.Point(368, 32)
        Me.txtValorNew.Margin = New System.Windows.Forms.Padding(0)
        Me.txtValorNew.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtValorNew.MinimumSize = New System.Drawing.Size(0, 50)
        Me.txtValorNew.Name = "txtValorNew"
        Me.txtValorNew.Size = New System.Drawing.Size(230, 50)
        Me.txtValorNew.TabIndex = 8
        '
        'lblTotal
        '
        Me.lblTotal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.lblTotal.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTotal.Appearance.Options.UseBackColor = True
        Me.lblTotal.Appearance.Options.UseFont = True
        Me.lblTotal.Appearance.Options.UseForeColor = True
        Me.lblTotal.Appearance.Options.UseTextOptions = True
        Me.lblTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotal.ImageOptions.Image = My.Resources.Resources.bg_total_exportado_r1_c2
        Me.lblTotal.Location = New System.Drawing.Point(705, 448)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(293, 44)
        Me.lblTotal.TabIndex = 7
        Me.lblTotal.Text = "0,00"
        '
        'grdControlLancados
        '
        Me.grdControlLancados.Location = New System.Drawing.Point(604, 12)
        Me.grdControlLancados.MainView = Me.tvLancados
        Me.grdControlLancados.Name = "grdControlLancados"
        Me.grdControlLancados.Size = New System.Drawing.Size(392, 434)
        Me.grdControlLancados.TabIndex = 2
        Me.grdControlLancados.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvLancados})
        '
        'tvLancados
        '
        Me.tvLancados.Appearance.EmptySpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tvLancados.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tvLancados.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.idPag, Me.descricao_pag, Me.tipo_pag, Me.valor, Me.btnExcluir})
        ContextButton2.AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Far
        ContextButton2.Id = New System.Guid("506eec3c-1f0e-40c8-896b-56995dade1b3")
        ContextButton2.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ContextButton2.Name = "btnExcluirCont"
        ContextButton2.Padding = New System.Windows.Forms.Padding(0, 1, 5, 0)
        ContextButton2.Visibility = DevExpress.Utils.ContextItemVisibility.Visible
        Me.tvLancados.ContextButtons.Add(ContextButton2)
        Me.tvLancados.GridControl = Me.grdControlLancados
        Me.tvLancados.Name = "tvLancados"
        Me.tvLancados.OptionsTiles.IndentBetweenGroups = 0
        Me.tvLancados.OptionsTiles.IndentBetweenItems = 0
        Me.tvLancados.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
        Me.tvLancados.OptionsTiles.ItemSize = New System.Drawing.Size(372, 56)
        Me.tvLancados.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.tvLancados.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvLancados.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        TableColumnDefinition1.Length.Value = 11.0R
        TableColumnDefinition2.Length.Value = 306.0R
        TableColumnDefinition3.Length.Value = 31.0R
        Me.tvLancados.TileColumns.Add(TableColumnDefinition1)
        Me.tvLancados.TileColumns.Add(TableColumnDefinition2)
        Me.tvLancados.TileColumns.Add(TableColumnDefinition3)
        TileViewItemElement1.Column = Me.idPag
        TileViewItemElement1.ColumnIndex = 1
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement1.Text = "idPag"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement1.TextVisible = False
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Column = Me.descricao_pag
        TileViewItemElement2.ColumnIndex = 1
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement2.Text = "descricao_pag"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement3.Appearance.Normal.Options.UseFont = True
        TileViewItemElement3.Column = Me.tipo_pag
        TileViewItemElement3.ColumnIndex = 1
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement3.Text = "tipo_pag"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileViewItemElement4.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement4.Appearance.Normal.Options.UseFont = True
        TileViewItemElement4.Column = Me.valor
        TileViewItemElement4.ColumnIndex = 1
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement4.Text = "valor"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement5.Column = Me.btnExcluir
        TileViewItemElement5.ColumnIndex = 2
        TileViewItemElement5.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScale
        TileViewItemElement5.ImageVisible = False
        TileViewItemElement5.Text = "btnExcluir"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.Manual
        TileViewItemElement5.TextLocation = New System.Drawing.Point(-100, 0)
        TileViewItemElement5.TextVisible = False
        TileViewItemElement6.ImageOptions.Image = My.Resources.Resources.BarraVermelha
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement6.Text = "element1"
        TileViewItemElement6.TextVisible = False
        Me.tvLancados.TileTemplate.Add(TileViewItemElement1)
        Me.tvLancados.TileTemplate.Add(TileViewItemElement2)
        Me.tvLancados.TileTemplate.Add(TileViewItemElement3)
        Me.tvLancados.TileTemplate.Add(TileViewItemElement4)
        Me.tvLancados.TileTemplate.Add(TileViewItemElement5)
        Me.tvLancados.TileTemplate.Add(TileViewItemElement6)
        '
        'pcTeclado
        '
        Me.pcTeclado.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.pcTeclado.Appearance.Options.UseBackColor = True
        Me.pcTeclado.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcTeclado.Location = New System.Drawing.Point(364, 76)
        Me.pcTeclado.Name = "pcTeclado"
        Me.pcTeclado.Size = New System.Drawing.Size(238, 224)
        Me.pcTeclado.TabIndex = 6
        '
        'grdControlPagamentos
        '
        Me.grdControlPagamentos.Location = New System.Drawing.Point(12, 12)
        Me.grdControlPagamentos.MainView = Me.tvPagamentos
        Me.grdControlPagamentos.Name = "grdControlPagamentos"
        Me.grdControlPagamentos.Size = New System.Drawing.Size(350, 478)
        Me.grdControlPagamentos.TabIndex = 0
        Me.grdControlPagamentos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvPagamentos})
        '
        'tvPagamentos
        '
        Me.tvPagamentos.Appearance.EmptySpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tvPagamentos.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tvPagamentos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.id, Me.descricao, Me.tipo})
        Me.tvPagamentos.GridControl = Me.grdControlPagamentos
        Me.tvPagamentos.Name = "tvPagamentos"
        Me.tvPagamentos.OptionsTiles.IndentBetweenGroups = 0
        Me.tvPagamentos.OptionsTiles.IndentBetweenItems = 0
        Me.tvPagamentos.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
        Me.tvPagamentos.OptionsTiles.ItemSize = New System.Drawing.Size(266, 50)
        Me.tvPagamentos.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.tvPagamentos.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvPagamentos.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        TableColumnDefinition4.Length.Value = 10.0R
        TableColumnDefinition5.Length.Value = 232.0R
        Me.tvPagamentos.TileColumns.Add(TableColumnDefinition4)
        Me.tvPagamentos.TileColumns.Add(TableColumnDefinition5)
        Me.tvPagamentos.TileRows.Add(TableRowDefinition1)
        TileViewItemElement7.Column = Me.id
        TileViewItemElement7.ColumnIndex = 1
        TileViewItemElement7.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement7.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement7.Text = "id"
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement7.TextVisible = False
        TileViewItemElement8.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement8.Appearance.Normal.Options.UseFont = True
        TileViewItemElement8.Column = Me.descricao
        TileViewItemElement8.ColumnIndex = 1
        TileViewItemElement8.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement8.Text = "descricao"
        TileViewItemElement8.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement9.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement9.Appearance.Normal.Options.UseFont = True
        TileViewItemElement9.Column = Me.tipo
        TileViewItemElement9.ColumnIndex = 1
        TileViewItemElement9.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement9.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement9.Text = "tipo"
        TileViewItemElement9.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileViewItemElement10.ImageOptions.Image = My.Resources.Resources.BarraAzul
        TileViewItemElement10.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement10.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScale
        TileViewItemElement10.Text = "element1"
        TileViewItemElement10.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement10.TextVisible = False
        Me.tvPagamentos.TileTemplate.Add(TileViewItemElement7)
        Me.tvPagamentos.TileTemplate.Add(TileViewItemElement8)
        Me.tvPagamentos.TileTemplate.Add(TileViewItemElement9)
        Me.tvPagamentos.TileTemplate.Add(TileViewItemElement10)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciFormasPagamento, Me.lciTeclado, Me.lciLancados, Me.lciTotalLancado, Me.lciValorNew, Me.lciTrocoNew, Me.lciTextoTotal})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1008, 502)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciFormasPagamento
        '
        Me.lciFormasPagamento.Control = Me.grdControlPagamentos
        Me.lciFormasPagamento.Location = New System.Drawing.Point(0, 0)
        Me.lciFormasPagamento.MaxSize = New System.Drawing.Size(354, 0)
        Me.lciFormasPagamento.MinSize = New System.Drawing.Size(354, 24)
        Me.lciFormasPagamento.Name = "lciFormasPagamento"
        Me.lciFormasPagamento.Size = New System.Drawing.Size(354, 482)
        Me.lciFormasPagamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFormasPagamento.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFormasPagamento.TextVisible = False
        '
        'lciTeclado
        '
        Me.lciTeclado.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lciTeclado.AppearanceItemCaption.BorderColor = System.Drawing.Color.Transparent
        Me.lciTeclado.AppearanceItemCaption.Options.UseBackColor = True
        Me.lciTeclado.AppearanceItemCaption.Options.UseBorderColor = True
        Me.lciTeclado.Control = Me.pcTeclado
        Me.lciTeclado.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciTeclado.FillControlToClientArea = False
        Me.lciTeclado.Location = New System.Drawing.Point(354, 66)
        Me.lciTeclado.MaxSize = New System.Drawing.Size(238, 224)
        Me.lciTeclado.MinSize = New System.Drawing.Size(238, 224)
        Me.lciTeclado.Name = "lciTeclado"
        Me.lciTeclado.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciTeclado.Size = New System.Drawing.Size(238, 224)
        Me.lciTeclado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTeclado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTeclado.TextVisible = False
        '
        'lciLancados
        '
        Me.lciLancados.Control = Me.grdControlLancados
        Me.lciLancados.Location = New System.Drawing.Point(592, 0)
        Me.lciLancados.MinSize = New System.Drawing.Size(394, 24)
        Me.lciLancados.Name = "lciLancados"
        Me.lciLancados.Size = New System.Drawing.Size(396, 438)
        Me.lciLancados.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLancados.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLancados.TextVisible = False
        '
        'lciTotalLancado
        '
        Me.lciTotalLancado.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTotalLancado.AppearanceItemCaption.Options.UseFont = True
        Me.lciTotalLancado.Control = Me.lblTotal
        Me.lciTotalLancado.Location = New System.Drawing.Point(695, 438)
        Me.lciTotalLancado.MaxSize = New System.Drawing.Size(0, 44)
        Me.lciTotalLancado.MinSize = New System.Drawing.Size(70, 44)
        Me.lciTotalLancado.Name = "lciTotalLancado"
        Me.lciTotalLancado.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciTotalLancado.Size = New System.Drawing.Size(293, 44)
        Me.lciTotalLancado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTotalLancado.Text = "Total"
        Me.lciTotalLancado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTotalLancado.TextVisible = False
        '
        'lciValorNew
        '
        Me.lciValorNew.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciValorNew.AppearanceItemCaption.Options.UseFont = True
        Me.lciValorNew.Control = Me.txtValorNew
        Me.lciValorNew.Location = New System.Drawing.Point(354, 0)
        Me.lciValorNew.MaxSize = New System.Drawing.Size(0, 66)
        Me.lciValorNew.MinSize = New System.Drawing.Size(123, 66)
        Me.lciValorNew.Name = "lciValorNew"
        Me.lciValorNew.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.lciValorNew.Size = New System.Drawing.Size(238, 66)
        Me.lciValorNew.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciValorNew.Text = "Valor"
        Me.lciValorNew.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciValorNew.TextSize = New System.Drawing.Size(33, 15)
        '
        'lciTrocoNew
        '
        Me.lciTrocoNew.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTrocoNew.AppearanceItemCaption.Options.UseFont = True
        Me.lciTrocoNew.Control = Me.txtTrocoNew
        Me.lciTrocoNew.Location = New System.Drawing.Point(354, 290)
        Me.lciTrocoNew.MaxSize = New System.Drawing.Size(0, 68)
        Me.lciTrocoNew.MinSize = New System.Drawing.Size(123, 68)
        Me.lciTrocoNew.Name = "lciTrocoNew"
        Me.lciTrocoNew.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.lciTrocoNew.Size = New System.Drawing.Size(238, 192)
        Me.lciTrocoNew.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTrocoNew.Text = "Troco"
        Me.lciTrocoNew.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTrocoNew.TextSize = New System.Drawing.Size(33, 15)
        '
        'lciTextoTotal
        '
        Me.lciTextoTotal.Control = Me.lblTextoTotal
        Me.lciTextoTotal.Location = New System.Drawing.Point(592, 438)
        Me.lciTextoTotal.MinSize = New System.Drawing.Size(70, 17)
        Me.lciTextoTotal.Name = "lciTextoTotal"
        Me.lciTextoTotal.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciTextoTotal.Size = New System.Drawing.Size(103, 44)
        Me.lciTextoTotal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTextoTotal.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTextoTotal.TextVisible = False
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcBaseRodape.Controls.Add(Me.GwBotoesRodape1)
        Me.lcBaseRodape.Controls.Add(Me.btnCalculadoraNew)
        Me.lcBaseRodape.Controls.Add(Me.btnFechamentoNew)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 582)
        Me.lcBaseRodape.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1055, 383, 650, 400)
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcgRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(1008, 80)
        Me.lcBaseRodape.TabIndex = 5
        Me.lcBaseRodape.Text = "LayoutControl1"
        '
        'GwBotoesRodape1
        '
        Me.GwBotoesRodape1.AllowFocus = False
        Me.GwBotoesRodape1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.GwBotoesRodape1.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.GwBotoesRodape1.Appearance.ForeColor = System.Drawing.Color.White
        Me.GwBotoesRodape1.Appearance.Options.UseBackColor = True
        Me.GwBotoesRodape1.Appearance.Options.UseFont = True
        Me.GwBotoesRodape1.Appearance.Options.UseForeColor = True
        Me.GwBotoesRodape1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GwBotoesRodape1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GwBotoesRodape1.ImageOptions.Image = My.Resources.Resources.ContadorDemoedasPadrao32x32
        Me.GwBotoesRodape1.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.GwBotoesRodape1.ImageOptions.ImageToTextIndent = 7
        Me.GwBotoesRodape1.Location = New System.Drawing.Point(492, 0)
        Me.GwBotoesRodape1.MaximumSize = New System.Drawing.Size(70, 80)
        Me.GwBotoesRodape1.MinimumSize = New System.Drawing.Size(70, 80)
        Me.GwBotoesRodape1.Name = "GwBotoesRodape1"
        Me.GwBotoesRodape1.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.GwBotoesRodape1.Size = New System.Drawing.Size(70, 80)
        Me.GwBotoesRodape1.TabIndex = 6
        Me.GwBotoesRodape1.Text = "Contador" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Moeda(F11)"
        '
        'btnCalculadoraNew
        '
        Me.btnCalculadoraNew.AllowFocus = False
        Me.btnCalculadoraNew.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnCalculadoraNew.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnCalculadoraNew.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnCalculadoraNew.Appearance.Options.UseBackColor = True
        Me.btnCalculadoraNew.Appearance.Options.UseFont = True
        Me.btnCalculadoraNew.Appearance.Options.UseForeColor = True
        Me.btnCalculadoraNew.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnCalculadoraNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCalculadoraNew.ImageOptions.Image = My.Resources.Resources.CalculadoraPadrao32x32
        Me.btnCalculadoraNew.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnCalculadoraNew.ImageOptions.ImageToTextIndent = 7
        Me.btnCalculadoraNew.Location = New System.Drawing.Point(422, 0)
        Me.btnCalculadoraNew.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnCalculadoraNew.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnCalculadoraNew.Name = "btnCalculadoraNew"
        Me.btnCalculadoraNew.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnCalculadoraNew.Size = New System.Drawing.Size(70, 80)
        Me.btnCalculadoraNew.TabIndex = 5
        Me.btnCalculadoraNew.Text = "Calculadora" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F10)"
        '
        'btnFechamentoNew
        '
        Me.btnFechamentoNew.AllowFocus = False
        Me.btnFechamentoNew.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnFechamentoNew.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnFechamentoNew.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnFechamentoNew.Appearance.Options.UseBackColor = True
        Me.btnFechamentoNew.Appearance.Options.UseFont = True
        Me.btnFechamentoNew.Appearance.Options.UseForeColor = True
        Me.btnFechamentoNew.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFechamentoNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFechamentoNew.ImageOptions.Image = My.Resources.Resources.finalizaPadrao32x32
        Me.btnFechamentoNew.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnFechamentoNew.ImageOptions.ImageToTextIndent = 7
        Me.btnFechamentoNew.Location = New System.Drawing.Point(352, 0)
        Me.btnFechamentoNew.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFechamentoNew.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnFechamentoNew.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnFechamentoNew.Name = "btnFechamentoNew"
        Me.btnFechamentoNew.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnFechamentoNew.Size = New System.Drawing.Size(70, 80)
        Me.btnFechamentoNew.TabIndex = 4
        Me.btnFechamentoNew.Text = "Fechamento" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        '
        'lcgRodape
        '
        Me.lcgRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgRodape.GroupBordersVisible = False
        Me.lcgRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.lciBtnRealizarFechamento, Me.lciCalculadora, Me.lciBtnContadorMoeda})
        Me.lcgRodape.Name = "Root"
        Me.lcgRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgRodape.Size = New System.Drawing.Size(1008, 80)
        Me.lcgRodape.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(352, 80)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(562, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(446, 80)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnRealizarFechamento
        '
        Me.lciBtnRealizarFechamento.Control = Me.btnFechamentoNew
        Me.lciBtnRealizarFechamento.Location = New System.Drawing.Point(352, 0)
        Me.lciBtnRealizarFechamento.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnRealizarFechamento.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnRealizarFechamento.Name = "lciBtnRealizarFechamento"
        Me.lciBtnRealizarFechamento.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnRealizarFechamento.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnRealizarFechamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnRealizarFechamento.Tag = "btn"
        Me.lciBtnRealizarFechamento.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnRealizarFechamento.TextVisible = False
        '
        'lciCalculadora
        '
        Me.lciCalculadora.Control = Me.btnCalculadoraNew
        Me.lciCalculadora.Location = New System.Drawing.Point(422, 0)
        Me.lciCalculadora.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciCalculadora.MinSize = New System.Drawing.Size(70, 80)
        Me.lciCalculadora.Name = "lciCalculadora"
        Me.lciCalculadora.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciCalculadora.Size = New System.Drawing.Size(70, 80)
        Me.lciCalculadora.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCalculadora.Tag = "btn"
        Me.lciCalculadora.TextSize = New System.Drawing.Size(0, 0)
        Me.lciCalculadora.TextVisible = False
        '
        'lciBtnContadorMoeda
        '
        Me.lciBtnContadorMoeda.Control = Me.GwBotoesRodape1
        Me.lciBtnContadorMoeda.Location = New System.Drawing.Point(492, 0)
        Me.lciBtnContadorMoeda.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnContadorMoeda.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnContadorMoeda.Name = "lciBtnContadorMoeda"
        Me.lciBtnContadorMoeda.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnContadorMoeda.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnContadorMoeda.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnContadorMoeda.Tag = "btn"
        Me.lciBtnContadorMoeda.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnContadorMoeda.TextVisible = False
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
        Me.lcBaseTitulo.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseTitulo.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseTitulo.Root = Me.lcgTitulo
        Me.lcBaseTitulo.Size = New System.Drawing.Size(1008, 80)
        Me.lcBaseTitulo.TabIndex = 6
        Me.lcBaseTitulo.Text = "LayoutControl1"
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
        'tituloForm
        '
        Me.tituloForm.BackColor = System.Drawing.Color.White
        Me.tituloForm.Location = New System.Drawing.Point(-2, 0)
        Me.tituloForm.Name = "tituloForm"
        Me.tituloForm.Size = New System.Drawing.Size(940, 80)
        Me.tituloForm.TabIndex = 4
        '
        'lcgTitulo
        '
        Me.lcgTitulo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgTitulo.GroupBordersVisible = False
        Me.lcgTitulo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTitulo, Me.lciBtnFechar})
        Me.lcgTitulo.Name = "lcgTitulo"
        Me.lcgTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgTitulo.Size = New System.Drawing.Size(1008, 80)
        Me.lcgTitulo.TextVisible = False
        '
        'lciTitulo
        '
        Me.lciTitulo.Control = Me.tituloForm
        Me.lciTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciTitulo.MinSize = New System.Drawing.Size(204, 24)
        Me.lciTitulo.Name = "lciTitulo"
        Me.lciTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(-2, 0, 0, 0)
        Me.lciTitulo.Size = New System.Drawing.Size(938, 80)
        Me.lciTitulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTitulo.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.Location = New System.Drawing.Point(938, 0)
        Me.lciBtnFechar.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'frm_fechamento_caixa
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 662)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseTitulo)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_fechamento_caixa"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fechamento de Caixa"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlLancados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvLancados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPagamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvPagamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFormasPagamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLancados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTotalLancado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciValorNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTrocoNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTextoTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnRealizarFechamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCalculadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnContadorMoeda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseTitulo.ResumeLayout(False)
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlLancados As DevExpress.XtraGrid.GridControl
    Friend WithEvents pcTeclado As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grdControlPagamentos As DevExpress.XtraGrid.GridControl
    Friend WithEvents lciFormasPagamento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTeclado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciLancados As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tvPagamentos As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents tvLancados As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents id As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents descricao As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tipo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents idPag As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents descricao_pag As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tipo_pag As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents valor As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents btnExcluir As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciTotalLancado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnFechamentoNew As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnRealizarFechamento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnCalculadoraNew As GwContoles.GwBotoesRodape
    Friend WithEvents lciCalculadora As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GwBotoesRodape1 As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnContadorMoeda As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseTitulo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents tituloForm As GwTituloSuperiorBranco
    Friend WithEvents lcgTitulo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFechar As GwBotaoMenuFechar
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtValorNew As GwTextComLinha
    Friend WithEvents lciValorNew As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtTrocoNew As GwTextComLinha
    Friend WithEvents lciTrocoNew As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblTextoTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciTextoTotal As DevExpress.XtraLayout.LayoutControlItem
End Class
