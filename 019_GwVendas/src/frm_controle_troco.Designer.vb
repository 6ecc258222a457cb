<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_controle_troco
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
        Dim ContextButton1 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_controle_troco))
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition4 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition5 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableSpan1 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TileItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.valor = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.btnExcluir = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.datahora = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.nome_operador = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.txtValorNew = New GwTextComLinha()
        Me.grdControlTroco = New DevExpress.XtraGrid.GridControl()
        Me.tvTroco = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.pcTeclado = New DevExpress.XtraEditors.PanelControl()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGrid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTeclado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciValorNew = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnNovo = New GwContoles.GwBotoesRodape()
        Me.btnExcluirNovo = New GwContoles.GwBotoesRodape()
        Me.btnGravarNew = New GwContoles.GwBotoesRodape()
        Me.lcgRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.espacoEsquerdoRodape = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnGravar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnExcluir = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnNovo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New GwFormControles.GwBotaoMenuFechar()
        Me.tituloForm = New GwFormControles.GwTituloSuperiorBranco()
        Me.lcgTitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlTroco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvTroco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciValorNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEsquerdoRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnGravar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnExcluir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseTitulo.SuspendLayout()
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'btnExcluir
        '
        Me.btnExcluir.FieldName = "btnExcluir"
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.Visible = True
        Me.btnExcluir.VisibleIndex = 3
        '
        'datahora
        '
        Me.datahora.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.datahora.FieldName = "datahora"
        Me.datahora.Name = "datahora"
        Me.datahora.Visible = True
        Me.datahora.VisibleIndex = 0
        '
        'nome_operador
        '
        Me.nome_operador.FieldName = "nome_operador"
        Me.nome_operador.Name = "nome_operador"
        Me.nome_operador.Visible = True
        Me.nome_operador.VisibleIndex = 1
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.txtValorNew)
        Me.lcBase.Controls.Add(Me.grdControlTroco)
        Me.lcBase.Controls.Add(Me.pcTeclado)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(912, 386, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(797, 479)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'txtValorNew
        '
        Me.txtValorNew.BackColor = System.Drawing.Color.White
        Me.txtValorNew.Location = New System.Drawing.Point(14, 32)
        Me.txtValorNew.Margin = New System.Windows.Forms.Padding(0)
        Me.txtValorNew.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtValorNew.MinimumSize = New System.Drawing.Size(0, 50)
        Me.txtValorNew.Name = "txtValorNew"
        Me.txtValorNew.Size = New System.Drawing.Size(527, 50)
        Me.txtValorNew.TabIndex = 7
        '
        'grdControlTroco
        '
        Me.grdControlTroco.Location = New System.Drawing.Point(12, 88)
        Me.grdControlTroco.MainView = Me.tvTroco
        Me.grdControlTroco.Name = "grdControlTroco"
        Me.grdControlTroco.Size = New System.Drawing.Size(531, 379)
        Me.grdControlTroco.TabIndex = 6
        Me.grdControlTroco.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvTroco})
        '
        'tvTroco
        '
        Me.tvTroco.Appearance.EmptySpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tvTroco.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tvTroco.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.datahora, Me.nome_operador, Me.valor, Me.btnExcluir})
        ContextButton1.AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Far
        ContextButton1.Id = New System.Guid("0f5fa42e-d4be-4e93-ad58-3956be04eb8c")
        ContextButton1.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ContextButton1.Name = "btnExcluir"
        ContextButton1.Padding = New System.Windows.Forms.Padding(0, 2, 5, 0)
        ContextButton1.Visibility = DevExpress.Utils.ContextItemVisibility.Hidden
        Me.tvTroco.ContextButtons.Add(ContextButton1)
        Me.tvTroco.GridControl = Me.grdControlTroco
        Me.tvTroco.Name = "tvTroco"
        Me.tvTroco.OptionsTiles.IndentBetweenGroups = 0
        Me.tvTroco.OptionsTiles.IndentBetweenItems = 0
        Me.tvTroco.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
        Me.tvTroco.OptionsTiles.ItemSize = New System.Drawing.Size(494, 56)
        Me.tvTroco.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.tvTroco.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvTroco.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.tvTroco.OptionsTiles.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollBar
        TableColumnDefinition1.Length.Value = 11.0R
        TableColumnDefinition2.Length.Value = 163.0R
        TableColumnDefinition3.Length.Value = 275.0R
        TableColumnDefinition4.Length.Value = 15.0R
        TableColumnDefinition5.Length.Value = 30.0R
        Me.tvTroco.TileColumns.Add(TableColumnDefinition1)
        Me.tvTroco.TileColumns.Add(TableColumnDefinition2)
        Me.tvTroco.TileColumns.Add(TableColumnDefinition3)
        Me.tvTroco.TileColumns.Add(TableColumnDefinition4)
        Me.tvTroco.TileColumns.Add(TableColumnDefinition5)
        TableSpan1.ColumnIndex = 1
        TableSpan1.ColumnSpan = 2
        Me.tvTroco.TileSpans.Add(TableSpan1)
        TileItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileItemElement1.Appearance.Normal.Options.UseFont = True
        TileItemElement1.Column = Me.valor
        TileItemElement1.ColumnIndex = 2
        TileItemElement1.Text = "valor"
        TileItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileItemElement2.Column = Me.btnExcluir
        TileItemElement2.ColumnIndex = 4
        TileItemElement2.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        TileItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScale
        TileItemElement2.ImageVisible = False
        TileItemElement2.Text = "btnExcluir"
        TileItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileItemElement2.TextVisible = False
        TileItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileItemElement3.Appearance.Normal.Options.UseFont = True
        TileItemElement3.Column = Me.datahora
        TileItemElement3.ColumnIndex = 1
        TileItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileItemElement3.Text = "datahora"
        TileItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileItemElement4.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileItemElement4.Appearance.Normal.Options.UseFont = True
        TileItemElement4.Column = Me.nome_operador
        TileItemElement4.ColumnIndex = 1
        TileItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileItemElement4.Text = "nome_operador"
        TileItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileItemElement5.ImageOptions.Image = My.Resources.Resources.BarraAzul
        TileItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileItemElement5.Text = "element1"
        TileItemElement5.TextVisible = False
        Me.tvTroco.TileTemplate.Add(TileItemElement1)
        Me.tvTroco.TileTemplate.Add(TileItemElement2)
        Me.tvTroco.TileTemplate.Add(TileItemElement3)
        Me.tvTroco.TileTemplate.Add(TileItemElement4)
        Me.tvTroco.TileTemplate.Add(TileItemElement5)
        '
        'pcTeclado
        '
        Me.pcTeclado.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.pcTeclado.Appearance.Options.UseBackColor = True
        Me.pcTeclado.Location = New System.Drawing.Point(547, 12)
        Me.pcTeclado.Name = "pcTeclado"
        Me.pcTeclado.Size = New System.Drawing.Size(238, 224)
        Me.pcTeclado.TabIndex = 5
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGrid, Me.lciTeclado, Me.lciValorNew})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(797, 479)
        Me.lcgBase.TextVisible = False
        '
        'lciGrid
        '
        Me.lciGrid.Control = Me.grdControlTroco
        Me.lciGrid.Location = New System.Drawing.Point(0, 76)
        Me.lciGrid.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGrid.Name = "lciGrid"
        Me.lciGrid.Size = New System.Drawing.Size(535, 383)
        Me.lciGrid.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrid.TextVisible = False
        '
        'lciTeclado
        '
        Me.lciTeclado.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lciTeclado.AppearanceItemCaption.Options.UseBackColor = True
        Me.lciTeclado.Control = Me.pcTeclado
        Me.lciTeclado.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciTeclado.Location = New System.Drawing.Point(535, 0)
        Me.lciTeclado.MaxSize = New System.Drawing.Size(242, 228)
        Me.lciTeclado.MinSize = New System.Drawing.Size(242, 228)
        Me.lciTeclado.Name = "lciTeclado"
        Me.lciTeclado.Size = New System.Drawing.Size(242, 459)
        Me.lciTeclado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTeclado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTeclado.TextVisible = False
        '
        'lciValorNew
        '
        Me.lciValorNew.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciValorNew.AppearanceItemCaption.Options.UseFont = True
        Me.lciValorNew.Control = Me.txtValorNew
        Me.lciValorNew.Location = New System.Drawing.Point(0, 0)
        Me.lciValorNew.MaxSize = New System.Drawing.Size(0, 76)
        Me.lciValorNew.MinSize = New System.Drawing.Size(123, 76)
        Me.lciValorNew.Name = "lciValorNew"
        Me.lciValorNew.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.lciValorNew.Size = New System.Drawing.Size(535, 76)
        Me.lciValorNew.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciValorNew.Text = "Valor"
        Me.lciValorNew.TextLocation = DevExpress.Utils.Locations.Right
        Me.lciValorNew.TextSize = New System.Drawing.Size(29, 15)
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcBaseRodape.Controls.Add(Me.btnNovo)
        Me.lcBaseRodape.Controls.Add(Me.btnExcluirNovo)
        Me.lcBaseRodape.Controls.Add(Me.btnGravarNew)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 559)
        Me.lcBaseRodape.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 50)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1055, 383, 650, 400)
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcgRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(797, 80)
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
        Me.btnNovo.Location = New System.Drawing.Point(282, 0)
        Me.btnNovo.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnNovo.Size = New System.Drawing.Size(70, 80)
        Me.btnNovo.TabIndex = 6
        Me.btnNovo.Text = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        '
        'btnExcluirNovo
        '
        Me.btnExcluirNovo.AllowFocus = False
        Me.btnExcluirNovo.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnExcluirNovo.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnExcluirNovo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnExcluirNovo.Appearance.Options.UseBackColor = True
        Me.btnExcluirNovo.Appearance.Options.UseFont = True
        Me.btnExcluirNovo.Appearance.Options.UseForeColor = True
        Me.btnExcluirNovo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnExcluirNovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExcluirNovo.ImageOptions.Image = My.Resources.Resources.DeletarPadrao32x32
        Me.btnExcluirNovo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnExcluirNovo.ImageOptions.ImageToTextIndent = 7
        Me.btnExcluirNovo.Location = New System.Drawing.Point(422, 0)
        Me.btnExcluirNovo.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnExcluirNovo.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnExcluirNovo.Name = "btnExcluirNovo"
        Me.btnExcluirNovo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnExcluirNovo.Size = New System.Drawing.Size(70, 80)
        Me.btnExcluirNovo.TabIndex = 5
        Me.btnExcluirNovo.Text = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Del)"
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
        Me.btnGravarNew.Location = New System.Drawing.Point(352, 0)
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
        Me.lcgRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.espacoEsquerdoRodape, Me.EmptySpaceItem2, Me.lciBtnGravar, Me.lciBtnExcluir, Me.lciBtnNovo})
        Me.lcgRodape.Name = "Root"
        Me.lcgRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgRodape.Size = New System.Drawing.Size(797, 80)
        Me.lcgRodape.TextVisible = False
        '
        'espacoEsquerdoRodape
        '
        Me.espacoEsquerdoRodape.AllowHotTrack = False
        Me.espacoEsquerdoRodape.Location = New System.Drawing.Point(0, 0)
        Me.espacoEsquerdoRodape.MinSize = New System.Drawing.Size(1, 24)
        Me.espacoEsquerdoRodape.Name = "espacoEsquerdoRodape"
        Me.espacoEsquerdoRodape.Size = New System.Drawing.Size(282, 80)
        Me.espacoEsquerdoRodape.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.espacoEsquerdoRodape.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(492, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(1, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(305, 80)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnGravar
        '
        Me.lciBtnGravar.Control = Me.btnGravarNew
        Me.lciBtnGravar.Location = New System.Drawing.Point(352, 0)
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
        'lciBtnExcluir
        '
        Me.lciBtnExcluir.Control = Me.btnExcluirNovo
        Me.lciBtnExcluir.Location = New System.Drawing.Point(422, 0)
        Me.lciBtnExcluir.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnExcluir.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnExcluir.Name = "lciBtnExcluir"
        Me.lciBtnExcluir.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnExcluir.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnExcluir.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnExcluir.Tag = "btn"
        Me.lciBtnExcluir.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnExcluir.TextVisible = False
        '
        'lciBtnNovo
        '
        Me.lciBtnNovo.Control = Me.btnNovo
        Me.lciBtnNovo.Location = New System.Drawing.Point(282, 0)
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
        Me.lcBaseTitulo.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseTitulo.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseTitulo.Root = Me.lcgTitulo
        Me.lcBaseTitulo.Size = New System.Drawing.Size(797, 80)
        Me.lcBaseTitulo.TabIndex = 6
        Me.lcBaseTitulo.Text = "LayoutControl1"
        '
        'btnFechar
        '
        Me.btnFechar.Location = New System.Drawing.Point(727, 0)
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
        Me.tituloForm.Size = New System.Drawing.Size(729, 80)
        Me.tituloForm.TabIndex = 4
        '
        'lcgTitulo
        '
        Me.lcgTitulo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgTitulo.GroupBordersVisible = False
        Me.lcgTitulo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTitulo, Me.lciBtnFechar})
        Me.lcgTitulo.Name = "lcgTitulo"
        Me.lcgTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgTitulo.Size = New System.Drawing.Size(797, 80)
        Me.lcgTitulo.TextVisible = False
        '
        'lciTitulo
        '
        Me.lciTitulo.Control = Me.tituloForm
        Me.lciTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciTitulo.MinSize = New System.Drawing.Size(204, 24)
        Me.lciTitulo.Name = "lciTitulo"
        Me.lciTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(-2, 0, 0, 0)
        Me.lciTitulo.Size = New System.Drawing.Size(727, 80)
        Me.lciTitulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTitulo.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.Location = New System.Drawing.Point(727, 0)
        Me.lciBtnFechar.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'frm_controle_troco
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(797, 639)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseTitulo)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_controle_troco"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Controle de Troco"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlTroco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvTroco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciValorNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEsquerdoRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnGravar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnExcluir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseTitulo.ResumeLayout(False)
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents pcTeclado As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lciTeclado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlTroco As DevExpress.XtraGrid.GridControl
    Friend WithEvents tvTroco As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents lciGrid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents datahora As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents nome_operador As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents valor As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents btnExcluir As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents espacoEsquerdoRodape As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnGravarNew As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnGravar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnExcluirNovo As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnExcluir As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnNovo As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnNovo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseTitulo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgTitulo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tituloForm As GwTituloSuperiorBranco
    Friend WithEvents lciTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFechar As GwBotaoMenuFechar
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtValorNew As GwTextComLinha
    Friend WithEvents lciValorNew As DevExpress.XtraLayout.LayoutControlItem
End Class
