<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesquisa_cliente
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
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan1 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan2 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim tileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim tileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim tileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim tileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.nome_completo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.telefone_completo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.endereco_completo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.cpf = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBaseTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New GwFormControles.GwBotaoMenuFechar()
        Me.tituloForm = New GwFormControles.GwTituloSuperiorBranco()
        Me.lcgTitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnConfirmar = New GwContoles.GwBotoesRodape()
        Me.btnPesquisar = New GwContoles.GwBotoesRodape()
        Me.btnNovo = New GwContoles.GwBotoesRodape()
        Me.lcgRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.espacoEsquerdoRodape = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnNovo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnPesquisar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnConfirmar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlResultado = New DevExpress.XtraGrid.GridControl()
        Me.tvResultado = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.id = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.pcTeclado = New DevExpress.XtraEditors.PanelControl()
        Me.txtCriterio = New GwVendas.GwTextComLinha()
        Me.cboOpcao = New GwVendas.GwComboComLinha()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciOpcaoPesquisa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCriterio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTeclado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciResultado = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseTitulo.SuspendLayout()
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEsquerdoRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnPesquisar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnConfirmar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlResultado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvResultado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOpcaoPesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCriterio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciResultado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'nome_completo
        '
        Me.nome_completo.FieldName = "nome_completo"
        Me.nome_completo.Name = "nome_completo"
        Me.nome_completo.Visible = True
        Me.nome_completo.VisibleIndex = 1
        '
        'telefone_completo
        '
        Me.telefone_completo.FieldName = "telefone_completo"
        Me.telefone_completo.Name = "telefone_completo"
        Me.telefone_completo.Visible = True
        Me.telefone_completo.VisibleIndex = 2
        '
        'endereco_completo
        '
        Me.endereco_completo.FieldName = "endereco_completo"
        Me.endereco_completo.Name = "endereco_completo"
        Me.endereco_completo.Visible = True
        Me.endereco_completo.VisibleIndex = 3
        '
        'cpf
        '
        Me.cpf.FieldName = "cpf"
        Me.cpf.Name = "cpf"
        Me.cpf.Visible = True
        Me.cpf.VisibleIndex = 4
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
        Me.lcBaseTitulo.Size = New System.Drawing.Size(1024, 80)
        Me.lcBaseTitulo.TabIndex = 0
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
        Me.btnFechar.TabIndex = 7
        '
        'tituloForm
        '
        Me.tituloForm.BackColor = System.Drawing.Color.White
        Me.tituloForm.Location = New System.Drawing.Point(-2, 0)
        Me.tituloForm.Name = "tituloForm"
        Me.tituloForm.Size = New System.Drawing.Size(956, 80)
        Me.tituloForm.TabIndex = 8
        '
        'lcgTitulo
        '
        Me.lcgTitulo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgTitulo.GroupBordersVisible = False
        Me.lcgTitulo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTitulo, Me.lciBtnFechar})
        Me.lcgTitulo.Name = "lcgTitulo"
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
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcBaseRodape.Controls.Add(Me.btnConfirmar)
        Me.lcBaseRodape.Controls.Add(Me.btnPesquisar)
        Me.lcBaseRodape.Controls.Add(Me.btnNovo)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 688)
        Me.lcBaseRodape.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcgRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(1024, 80)
        Me.lcBaseRodape.TabIndex = 1
        Me.lcBaseRodape.Text = "LayoutControl1"
        '
        'btnConfirmar
        '
        Me.btnConfirmar.AllowFocus = False
        Me.btnConfirmar.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnConfirmar.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnConfirmar.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnConfirmar.Appearance.Options.UseBackColor = True
        Me.btnConfirmar.Appearance.Options.UseFont = True
        Me.btnConfirmar.Appearance.Options.UseForeColor = True
        Me.btnConfirmar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnConfirmar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfirmar.ImageOptions.Image = My.Resources.Resources.finalizaPadrao32x32
        Me.btnConfirmar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnConfirmar.ImageOptions.ImageToTextIndent = 7
        Me.btnConfirmar.Location = New System.Drawing.Point(554, 0)
        Me.btnConfirmar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnConfirmar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnConfirmar.Name = "btnConfirmar"
        Me.btnConfirmar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnConfirmar.Size = New System.Drawing.Size(70, 80)
        Me.btnConfirmar.TabIndex = 6
        Me.btnConfirmar.Text = "Confirmar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        '
        'btnPesquisar
        '
        Me.btnPesquisar.AllowFocus = False
        Me.btnPesquisar.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnPesquisar.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnPesquisar.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnPesquisar.Appearance.Options.UseBackColor = True
        Me.btnPesquisar.Appearance.Options.UseFont = True
        Me.btnPesquisar.Appearance.Options.UseForeColor = True
        Me.btnPesquisar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnPesquisar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPesquisar.ImageOptions.Image = My.Resources.Resources.procuraPadrao32x32
        Me.btnPesquisar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnPesquisar.ImageOptions.ImageToTextIndent = 7
        Me.btnPesquisar.Location = New System.Drawing.Point(484, 0)
        Me.btnPesquisar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnPesquisar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnPesquisar.Name = "btnPesquisar"
        Me.btnPesquisar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnPesquisar.Size = New System.Drawing.Size(70, 80)
        Me.btnPesquisar.TabIndex = 5
        Me.btnPesquisar.Text = "Pesquisar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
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
        Me.btnNovo.Location = New System.Drawing.Point(414, 0)
        Me.btnNovo.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnNovo.Size = New System.Drawing.Size(70, 80)
        Me.btnNovo.TabIndex = 4
        Me.btnNovo.Text = "Nova" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        '
        'lcgRodape
        '
        Me.lcgRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgRodape.GroupBordersVisible = False
        Me.lcgRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.espacoEsquerdoRodape, Me.EmptySpaceItem1, Me.lciBtnNovo, Me.lciBtnPesquisar, Me.lciBtnConfirmar})
        Me.lcgRodape.Name = "lcgRodape"
        Me.lcgRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgRodape.Size = New System.Drawing.Size(1024, 80)
        Me.lcgRodape.TextVisible = False
        '
        'espacoEsquerdoRodape
        '
        Me.espacoEsquerdoRodape.AllowHotTrack = False
        Me.espacoEsquerdoRodape.Location = New System.Drawing.Point(0, 0)
        Me.espacoEsquerdoRodape.MinSize = New System.Drawing.Size(104, 24)
        Me.espacoEsquerdoRodape.Name = "espacoEsquerdoRodape"
        Me.espacoEsquerdoRodape.Size = New System.Drawing.Size(414, 80)
        Me.espacoEsquerdoRodape.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.espacoEsquerdoRodape.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(624, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(400, 80)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnNovo
        '
        Me.lciBtnNovo.Control = Me.btnNovo
        Me.lciBtnNovo.Location = New System.Drawing.Point(414, 0)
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
        'lciBtnPesquisar
        '
        Me.lciBtnPesquisar.Control = Me.btnPesquisar
        Me.lciBtnPesquisar.Location = New System.Drawing.Point(484, 0)
        Me.lciBtnPesquisar.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnPesquisar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnPesquisar.Name = "lciBtnPesquisar"
        Me.lciBtnPesquisar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnPesquisar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnPesquisar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnPesquisar.Tag = "btn"
        Me.lciBtnPesquisar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnPesquisar.TextVisible = False
        '
        'lciBtnConfirmar
        '
        Me.lciBtnConfirmar.Control = Me.btnConfirmar
        Me.lciBtnConfirmar.Location = New System.Drawing.Point(554, 0)
        Me.lciBtnConfirmar.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnConfirmar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnConfirmar.Name = "lciBtnConfirmar"
        Me.lciBtnConfirmar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnConfirmar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnConfirmar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnConfirmar.Tag = "btn"
        Me.lciBtnConfirmar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnConfirmar.TextVisible = False
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.grdControlResultado)
        Me.lcBase.Controls.Add(Me.pcTeclado)
        Me.lcBase.Controls.Add(Me.txtCriterio)
        Me.lcBase.Controls.Add(Me.cboOpcao)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1071, 409, 650, 400))
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1024, 608)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'grdControlResultado
        '
        Me.grdControlResultado.Location = New System.Drawing.Point(12, 84)
        Me.grdControlResultado.MainView = Me.tvResultado
        Me.grdControlResultado.Name = "grdControlResultado"
        Me.grdControlResultado.Size = New System.Drawing.Size(1000, 286)
        Me.grdControlResultado.TabIndex = 2
        Me.grdControlResultado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvResultado})
        '
        'tvResultado
        '
        Me.tvResultado.Appearance.EmptySpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tvResultado.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tvResultado.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.id, Me.nome_completo, Me.telefone_completo, Me.endereco_completo, Me.cpf})
        Me.tvResultado.GridControl = Me.grdControlResultado
        Me.tvResultado.Name = "tvResultado"
        Me.tvResultado.OptionsTiles.IndentBetweenGroups = 0
        Me.tvResultado.OptionsTiles.IndentBetweenItems = 0
        Me.tvResultado.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
        Me.tvResultado.OptionsTiles.ItemSize = New System.Drawing.Size(476, 62)
        Me.tvResultado.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.tvResultado.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvResultado.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        TableColumnDefinition1.Length.Value = 11.0R
        TableColumnDefinition2.Length.Value = 307.0R
        TableColumnDefinition3.Length.Value = 158.0R
        Me.tvResultado.TileColumns.Add(TableColumnDefinition1)
        Me.tvResultado.TileColumns.Add(TableColumnDefinition2)
        Me.tvResultado.TileColumns.Add(TableColumnDefinition3)
        Me.tvResultado.TileRows.Add(TableRowDefinition1)
        Me.tvResultado.TileRows.Add(TableRowDefinition2)
        TableSpan1.RowSpan = 2
        TableSpan2.ColumnIndex = 1
        TableSpan2.ColumnSpan = 2
        TableSpan2.RowIndex = 1
        Me.tvResultado.TileSpans.Add(TableSpan1)
        Me.tvResultado.TileSpans.Add(TableSpan2)
        tileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tileViewItemElement1.Appearance.Normal.Options.UseFont = True
        tileViewItemElement1.Column = Me.nome_completo
        tileViewItemElement1.ColumnIndex = 1
        tileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        tileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomOutside
        tileViewItemElement1.Text = "nome_completo"
        tileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        tileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tileViewItemElement2.Appearance.Normal.Options.UseFont = True
        tileViewItemElement2.Column = Me.telefone_completo
        tileViewItemElement2.ColumnIndex = 2
        tileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        tileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomOutside
        tileViewItemElement2.Text = "telefone_completo"
        tileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        tileViewItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tileViewItemElement3.Appearance.Normal.Options.UseFont = True
        tileViewItemElement3.Column = Me.endereco_completo
        tileViewItemElement3.ColumnIndex = 1
        tileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        tileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomOutside
        tileViewItemElement3.RowIndex = 1
        tileViewItemElement3.Text = "endereco_completo"
        tileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        tileViewItemElement4.ImageOptions.Image = My.Resources.Resources.BarraAzul
        tileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        tileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScale
        tileViewItemElement4.Text = "element1"
        tileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        tileViewItemElement4.TextVisible = False
        TileViewItemElement5.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement5.Appearance.Normal.Options.UseFont = True
        TileViewItemElement5.Column = Me.cpf
        TileViewItemElement5.ColumnIndex = 1
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomOutside
        TileViewItemElement5.Text = "cpf"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        Me.tvResultado.TileTemplate.Add(tileViewItemElement1)
        Me.tvResultado.TileTemplate.Add(tileViewItemElement2)
        Me.tvResultado.TileTemplate.Add(tileViewItemElement3)
        Me.tvResultado.TileTemplate.Add(tileViewItemElement4)
        Me.tvResultado.TileTemplate.Add(TileViewItemElement5)
        '
        'id
        '
        Me.id.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.id.FieldName = "id"
        Me.id.Name = "id"
        Me.id.Visible = True
        Me.id.VisibleIndex = 0
        '
        'pcTeclado
        '
        Me.pcTeclado.Location = New System.Drawing.Point(110, 374)
        Me.pcTeclado.Name = "pcTeclado"
        Me.pcTeclado.Size = New System.Drawing.Size(804, 222)
        Me.pcTeclado.TabIndex = 3
        '
        'txtCriterio
        '
        Me.txtCriterio.BackColor = System.Drawing.Color.White
        Me.txtCriterio.Location = New System.Drawing.Point(266, 30)
        Me.txtCriterio.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCriterio.MaximumSize = New System.Drawing.Size(0, 50)
        Me.txtCriterio.MinimumSize = New System.Drawing.Size(0, 50)
        Me.txtCriterio.Name = "txtCriterio"
        Me.txtCriterio.Size = New System.Drawing.Size(746, 50)
        Me.txtCriterio.TabIndex = 1
        '
        'cboOpcao
        '
        Me.cboOpcao.Location = New System.Drawing.Point(12, 30)
        Me.cboOpcao.Margin = New System.Windows.Forms.Padding(0)
        Me.cboOpcao.MaximumSize = New System.Drawing.Size(0, 50)
        Me.cboOpcao.MinimumSize = New System.Drawing.Size(50, 50)
        Me.cboOpcao.Name = "cboOpcao"
        Me.cboOpcao.Size = New System.Drawing.Size(250, 50)
        Me.cboOpcao.TabIndex = 0
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciOpcaoPesquisa, Me.lciCriterio, Me.lciTeclado, Me.lciResultado})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(1024, 608)
        Me.lcgBase.TextVisible = False
        '
        'lciOpcaoPesquisa
        '
        Me.lciOpcaoPesquisa.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciOpcaoPesquisa.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciOpcaoPesquisa.AppearanceItemCaption.Options.UseFont = True
        Me.lciOpcaoPesquisa.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciOpcaoPesquisa.Control = Me.cboOpcao
        Me.lciOpcaoPesquisa.Location = New System.Drawing.Point(0, 0)
        Me.lciOpcaoPesquisa.MaxSize = New System.Drawing.Size(254, 72)
        Me.lciOpcaoPesquisa.MinSize = New System.Drawing.Size(254, 72)
        Me.lciOpcaoPesquisa.Name = "lciOpcaoPesquisa"
        Me.lciOpcaoPesquisa.Size = New System.Drawing.Size(254, 72)
        Me.lciOpcaoPesquisa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOpcaoPesquisa.Text = "Opção de Pesquisa"
        Me.lciOpcaoPesquisa.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciOpcaoPesquisa.TextSize = New System.Drawing.Size(113, 15)
        '
        'lciCriterio
        '
        Me.lciCriterio.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCriterio.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciCriterio.AppearanceItemCaption.Options.UseFont = True
        Me.lciCriterio.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciCriterio.Control = Me.txtCriterio
        Me.lciCriterio.Location = New System.Drawing.Point(254, 0)
        Me.lciCriterio.MaxSize = New System.Drawing.Size(0, 72)
        Me.lciCriterio.MinSize = New System.Drawing.Size(124, 72)
        Me.lciCriterio.Name = "lciCriterio"
        Me.lciCriterio.Size = New System.Drawing.Size(750, 72)
        Me.lciCriterio.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCriterio.Text = "Crítério da Pesquisa"
        Me.lciCriterio.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCriterio.TextSize = New System.Drawing.Size(113, 15)
        '
        'lciTeclado
        '
        Me.lciTeclado.Control = Me.pcTeclado
        Me.lciTeclado.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciTeclado.Location = New System.Drawing.Point(0, 362)
        Me.lciTeclado.MaxSize = New System.Drawing.Size(808, 226)
        Me.lciTeclado.MinSize = New System.Drawing.Size(808, 226)
        Me.lciTeclado.Name = "lciTeclado"
        Me.lciTeclado.Size = New System.Drawing.Size(1004, 226)
        Me.lciTeclado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTeclado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTeclado.TextVisible = False
        '
        'lciResultado
        '
        Me.lciResultado.Control = Me.grdControlResultado
        Me.lciResultado.Location = New System.Drawing.Point(0, 72)
        Me.lciResultado.MinSize = New System.Drawing.Size(104, 24)
        Me.lciResultado.Name = "lciResultado"
        Me.lciResultado.Size = New System.Drawing.Size(1004, 290)
        Me.lciResultado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciResultado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciResultado.TextVisible = False
        '
        'frm_pesquisa_cliente
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.Controls.Add(Me.lcBaseTitulo)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_pesquisa_cliente"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa de Cliente"
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseTitulo.ResumeLayout(False)
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEsquerdoRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnPesquisar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnConfirmar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlResultado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvResultado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOpcaoPesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCriterio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciResultado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBaseTitulo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgTitulo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tituloForm As GwFormControles.GwTituloSuperiorBranco
    Friend WithEvents lciTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFechar As GwFormControles.GwBotaoMenuFechar
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents espacoEsquerdoRodape As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnNovo As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnNovo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnPesquisar As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnPesquisar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnConfirmar As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnConfirmar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtCriterio As GwVendas.GwTextComLinha
    Friend WithEvents cboOpcao As GwVendas.GwComboComLinha
    Friend WithEvents lciOpcaoPesquisa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCriterio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlResultado As DevExpress.XtraGrid.GridControl
    Friend WithEvents tvResultado As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents pcTeclado As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lciTeclado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciResultado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents id As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents nome_completo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents telefone_completo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents endereco_completo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents cpf As DevExpress.XtraGrid.Columns.TileViewColumn
End Class
