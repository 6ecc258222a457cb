<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_clientes_listagem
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
        Dim TableSpan1 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan2 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.nome_completo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.telefone_completo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.endereco_completo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBaseTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.GwBotaoMenuFechar1 = New GwFormControles.GwBotaoMenuFechar()
        Me.tituloForm = New GwFormControles.GwTituloSuperiorBranco()
        Me.lcgTitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnSelecionar = New GwContoles.GwBotoesRodape()
        Me.btnNovo = New GwContoles.GwBotoesRodape()
        Me.lcgRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnNovo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnSelecionar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.espacoEsquerdo = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlClientes = New DevExpress.XtraGrid.GridControl()
        Me.tvClientes = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.id = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGridClientes = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseTitulo.SuspendLayout()
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnSelecionar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEsquerdo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGridClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'nome_completo
        '
        Me.nome_completo.FieldName = "nome_completo"
        Me.nome_completo.Name = "nome_completo"
        Me.nome_completo.Visible = True
        Me.nome_completo.VisibleIndex = 0
        '
        'telefone_completo
        '
        Me.telefone_completo.FieldName = "telefone_completo"
        Me.telefone_completo.Name = "telefone_completo"
        Me.telefone_completo.Visible = True
        Me.telefone_completo.VisibleIndex = 1
        '
        'endereco_completo
        '
        Me.endereco_completo.FieldName = "endereco_completo"
        Me.endereco_completo.Name = "endereco_completo"
        Me.endereco_completo.Visible = True
        Me.endereco_completo.VisibleIndex = 2
        '
        'lcBaseTitulo
        '
        Me.lcBaseTitulo.AllowCustomization = False
        Me.lcBaseTitulo.BackColor = System.Drawing.Color.White
        Me.lcBaseTitulo.Controls.Add(Me.GwBotaoMenuFechar1)
        Me.lcBaseTitulo.Controls.Add(Me.tituloForm)
        Me.lcBaseTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseTitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseTitulo.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseTitulo.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseTitulo.Name = "lcBaseTitulo"
        Me.lcBaseTitulo.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1055, 0, 650, 400)
        Me.lcBaseTitulo.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseTitulo.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseTitulo.Root = Me.lcgTitulo
        Me.lcBaseTitulo.Size = New System.Drawing.Size(648, 80)
        Me.lcBaseTitulo.TabIndex = 0
        Me.lcBaseTitulo.Text = "LayoutControl1"
        '
        'GwBotaoMenuFechar1
        '
        Me.GwBotaoMenuFechar1.Location = New System.Drawing.Point(578, 0)
        Me.GwBotaoMenuFechar1.Margin = New System.Windows.Forms.Padding(0)
        Me.GwBotaoMenuFechar1.MaximumSize = New System.Drawing.Size(70, 80)
        Me.GwBotaoMenuFechar1.MinimumSize = New System.Drawing.Size(70, 80)
        Me.GwBotaoMenuFechar1.Name = "GwBotaoMenuFechar1"
        Me.GwBotaoMenuFechar1.Size = New System.Drawing.Size(70, 80)
        Me.GwBotaoMenuFechar1.TabIndex = 4
        '
        'tituloForm
        '
        Me.tituloForm.BackColor = System.Drawing.Color.White
        Me.tituloForm.Location = New System.Drawing.Point(-2, 0)
        Me.tituloForm.Name = "tituloForm"
        Me.tituloForm.Size = New System.Drawing.Size(580, 80)
        Me.tituloForm.TabIndex = 3
        '
        'lcgTitulo
        '
        Me.lcgTitulo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgTitulo.GroupBordersVisible = False
        Me.lcgTitulo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTitulo, Me.lciBtnFechar})
        Me.lcgTitulo.Name = "Root"
        Me.lcgTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgTitulo.Size = New System.Drawing.Size(648, 80)
        Me.lcgTitulo.TextVisible = False
        '
        'lciTitulo
        '
        Me.lciTitulo.Control = Me.tituloForm
        Me.lciTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciTitulo.MinSize = New System.Drawing.Size(204, 24)
        Me.lciTitulo.Name = "lciTitulo"
        Me.lciTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(-2, 0, 0, 0)
        Me.lciTitulo.Size = New System.Drawing.Size(578, 80)
        Me.lciTitulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTitulo.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.GwBotaoMenuFechar1
        Me.lciBtnFechar.Location = New System.Drawing.Point(578, 0)
        Me.lciBtnFechar.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcBaseRodape.Controls.Add(Me.btnSelecionar)
        Me.lcBaseRodape.Controls.Add(Me.btnNovo)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 650)
        Me.lcBaseRodape.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1055, 451, 650, 400)
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcgRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(648, 80)
        Me.lcBaseRodape.TabIndex = 1
        Me.lcBaseRodape.Text = "LayoutControl1"
        '
        'btnSelecionar
        '
        Me.btnSelecionar.AllowFocus = False
        Me.btnSelecionar.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnSelecionar.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnSelecionar.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnSelecionar.Appearance.Options.UseBackColor = True
        Me.btnSelecionar.Appearance.Options.UseFont = True
        Me.btnSelecionar.Appearance.Options.UseForeColor = True
        Me.btnSelecionar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnSelecionar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelecionar.ImageOptions.Image = My.Resources.Resources.finalizaPadrao32x32
        Me.btnSelecionar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnSelecionar.ImageOptions.ImageToTextIndent = 7
        Me.btnSelecionar.Location = New System.Drawing.Point(333, 0)
        Me.btnSelecionar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnSelecionar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnSelecionar.Name = "btnSelecionar"
        Me.btnSelecionar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnSelecionar.Size = New System.Drawing.Size(70, 80)
        Me.btnSelecionar.TabIndex = 2
        Me.btnSelecionar.Text = "Selecionar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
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
        Me.btnNovo.Location = New System.Drawing.Point(263, 0)
        Me.btnNovo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNovo.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnNovo.Size = New System.Drawing.Size(70, 80)
        Me.btnNovo.TabIndex = 1
        Me.btnNovo.Text = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        '
        'lcgRodape
        '
        Me.lcgRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgRodape.GroupBordersVisible = False
        Me.lcgRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnNovo, Me.EmptySpaceItem2, Me.lciBtnSelecionar, Me.espacoEsquerdo})
        Me.lcgRodape.Name = "Root"
        Me.lcgRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgRodape.Size = New System.Drawing.Size(648, 80)
        Me.lcgRodape.TextVisible = False
        '
        'lciBtnNovo
        '
        Me.lciBtnNovo.Control = Me.btnNovo
        Me.lciBtnNovo.Location = New System.Drawing.Point(263, 0)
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
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(403, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(1, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(245, 80)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnSelecionar
        '
        Me.lciBtnSelecionar.Control = Me.btnSelecionar
        Me.lciBtnSelecionar.Location = New System.Drawing.Point(333, 0)
        Me.lciBtnSelecionar.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnSelecionar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnSelecionar.Name = "lciBtnSelecionar"
        Me.lciBtnSelecionar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnSelecionar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnSelecionar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnSelecionar.Tag = "btn"
        Me.lciBtnSelecionar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnSelecionar.TextVisible = False
        '
        'espacoEsquerdo
        '
        Me.espacoEsquerdo.AllowHotTrack = False
        Me.espacoEsquerdo.Location = New System.Drawing.Point(0, 0)
        Me.espacoEsquerdo.MinSize = New System.Drawing.Size(1, 24)
        Me.espacoEsquerdo.Name = "espacoEsquerdo"
        Me.espacoEsquerdo.Size = New System.Drawing.Size(263, 80)
        Me.espacoEsquerdo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.espacoEsquerdo.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.grdControlClientes)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1055, 371, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(648, 570)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'grdControlClientes
        '
        Me.grdControlClientes.Location = New System.Drawing.Point(12, 12)
        Me.grdControlClientes.MainView = Me.tvClientes
        Me.grdControlClientes.Name = "grdControlClientes"
        Me.grdControlClientes.Size = New System.Drawing.Size(624, 546)
        Me.grdControlClientes.TabIndex = 0
        Me.grdControlClientes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvClientes})
        '
        'tvClientes
        '
        Me.tvClientes.Appearance.EmptySpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tvClientes.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tvClientes.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.nome_completo, Me.telefone_completo, Me.endereco_completo, Me.id})
        Me.tvClientes.GridControl = Me.grdControlClientes
        Me.tvClientes.Name = "tvClientes"
        Me.tvClientes.OptionsTiles.IndentBetweenGroups = 0
        Me.tvClientes.OptionsTiles.IndentBetweenItems = 0
        Me.tvClientes.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
        Me.tvClientes.OptionsTiles.ItemSize = New System.Drawing.Size(512, 92)
        Me.tvClientes.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.tvClientes.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvClientes.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        TableColumnDefinition1.Length.Value = 14.0R
        TableColumnDefinition2.Length.Value = 346.0R
        TableColumnDefinition3.Length.Value = 114.0R
        TableColumnDefinition4.Length.Value = 38.0R
        Me.tvClientes.TileColumns.Add(TableColumnDefinition1)
        Me.tvClientes.TileColumns.Add(TableColumnDefinition2)
        Me.tvClientes.TileColumns.Add(TableColumnDefinition3)
        Me.tvClientes.TileColumns.Add(TableColumnDefinition4)
        Me.tvClientes.TileRows.Add(TableRowDefinition1)
        Me.tvClientes.TileRows.Add(TableRowDefinition2)
        TableSpan1.RowSpan = 3
        TableSpan2.ColumnIndex = 1
        TableSpan2.ColumnSpan = 3
        TableSpan2.RowIndex = 1
        Me.tvClientes.TileSpans.Add(TableSpan1)
        Me.tvClientes.TileSpans.Add(TableSpan2)
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.nome_completo
        TileViewItemElement1.ColumnIndex = 1
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.Text = "nome_completo"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Column = Me.telefone_completo
        TileViewItemElement2.ColumnIndex = 2
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement2.Text = "telefone_completo"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement3.Appearance.Normal.Options.UseFont = True
        TileViewItemElement3.Column = Me.endereco_completo
        TileViewItemElement3.ColumnIndex = 1
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement3.RowIndex = 1
        TileViewItemElement3.Text = "endereco_completo"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement4.ImageOptions.Image = My.Resources.Resources.BarraAzul
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement4.Text = "element1"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.TextVisible = False
        Me.tvClientes.TileTemplate.Add(TileViewItemElement1)
        Me.tvClientes.TileTemplate.Add(TileViewItemElement2)
        Me.tvClientes.TileTemplate.Add(TileViewItemElement3)
        Me.tvClientes.TileTemplate.Add(TileViewItemElement4)
        '
        'id
        '
        Me.id.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.id.FieldName = "id"
        Me.id.Name = "id"
        Me.id.Visible = True
        Me.id.VisibleIndex = 3
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGridClientes})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(648, 570)
        Me.lcgBase.TextVisible = False
        '
        'lciGridClientes
        '
        Me.lciGridClientes.Control = Me.grdControlClientes
        Me.lciGridClientes.Location = New System.Drawing.Point(0, 0)
        Me.lciGridClientes.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGridClientes.Name = "lciGridClientes"
        Me.lciGridClientes.Size = New System.Drawing.Size(628, 550)
        Me.lciGridClientes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGridClientes.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGridClientes.TextVisible = False
        '
        'frm_clientes_listagem
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(648, 730)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.Controls.Add(Me.lcBaseTitulo)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_clientes_listagem"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listagem de Clientes"
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseTitulo.ResumeLayout(False)
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnSelecionar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEsquerdo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlClientes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvClientes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGridClientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBaseTitulo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgTitulo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tituloForm As GwFormControles.GwTituloSuperiorBranco
    Friend WithEvents lciTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GwBotaoMenuFechar1 As GwFormControles.GwBotaoMenuFechar
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnNovo As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnNovo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents espacoEsquerdo As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnSelecionar As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnSelecionar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlClientes As DevExpress.XtraGrid.GridControl
    Friend WithEvents tvClientes As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents lciGridClientes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents nome_completo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents telefone_completo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents endereco_completo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents id As DevExpress.XtraGrid.Columns.TileViewColumn
End Class
