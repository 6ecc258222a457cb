Partial Class frm_delivery_finaliza_pedido
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim ContextButton1 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_delivery_finaliza_pedido))
        Dim TileColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TileColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TileColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TileColumnDefinition4 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TileRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement6 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileColumnDefinition5 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TileColumnDefinition6 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TileColumnDefinition7 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TileColumnDefinition8 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TileRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileSpan1 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TileViewItemElement7 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement8 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement9 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement10 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.valor = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.descricaoPag = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tipoPag = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.idPag = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.excluir = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.descricao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.id = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tipo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBaseTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTitulo = New DevExpress.XtraEditors.LabelControl()
        Me.lcgBaseTitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFinalizar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBase = New DevExpress.XtraLayout.LayoutControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtVoucher = New DevExpress.XtraEditors.TextEdit()
        Me.lblLancado = New DevExpress.XtraEditors.LabelControl()
        Me.lblTroco = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblTaxa = New DevExpress.XtraEditors.LabelControl()
        Me.lblDesconto = New DevExpress.XtraEditors.LabelControl()
        Me.lblAcrescimo = New DevExpress.XtraEditors.LabelControl()
        Me.lblSubTotal = New DevExpress.XtraEditors.LabelControl()
        Me.pcValor = New System.Windows.Forms.Panel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtValor = New DevExpress.XtraEditors.TextEdit()
        Me.pcClienteRetira = New System.Windows.Forms.Panel()
        Me.chkClienteRetira = New DevExpress.XtraEditors.CheckEdit()
        Me.pcTempoEntrega = New System.Windows.Forms.Panel()
        Me.lblPrevisao = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTempoEntrega = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlLancados = New DevExpress.XtraGrid.GridControl()
        Me.tvLancados = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.grdControlPagamentos = New DevExpress.XtraGrid.GridControl()
        Me.tvPagamentos = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciFormasPagamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLancados = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTempoEntrega = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciClienteRetira = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSubTotal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAcrescimo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDesconto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTaxa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTotal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTroco = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLancadoPg = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciValor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciVoucher = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBasebotoes = New DevExpress.XtraLayout.LayoutControl()
        Me.btnExcluir = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBaixaRapida = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFinalizar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDesconto = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNovo = New DevExpress.XtraEditors.SimpleButton()
        Me.lcgBotoes = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciNovo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnDesconto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFinalizarBarra = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBaixaRapida = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciExcluir = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseTitulo.SuspendLayout()
        CType(Me.lcgBaseTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFinalizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lciBase.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.txtVoucher.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcValor.SuspendLayout()
        CType(Me.txtValor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcClienteRetira.SuspendLayout()
        CType(Me.chkClienteRetira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcTempoEntrega.SuspendLayout()
        CType(Me.txtTempoEntrega.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlLancados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvLancados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPagamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvPagamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFormasPagamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLancados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTempoEntrega, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciClienteRetira, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSubTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAcrescimo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDesconto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTaxa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTroco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLancadoPg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciValor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVoucher, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBasebotoes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBasebotoes.SuspendLayout()
        CType(Me.lcgBotoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNovo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnDesconto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFinalizarBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBaixaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciExcluir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'valor
        '
        Me.valor.DisplayFormat.FormatString = "{0:c2}"
        Me.valor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valor.FieldName = "valor"
        Me.valor.Name = "valor"
        Me.valor.Visible = True
        Me.valor.VisibleIndex = 0
        '
        'descricaoPag
        '
        Me.descricaoPag.FieldName = "descricao"
        Me.descricaoPag.Name = "descricaoPag"
        Me.descricaoPag.Visible = True
        Me.descricaoPag.VisibleIndex = 1
        '
        'tipoPag
        '
        Me.tipoPag.FieldName = "tipo"
        Me.tipoPag.Name = "tipoPag"
        Me.tipoPag.Visible = True
        Me.tipoPag.VisibleIndex = 2
        '
        'idPag
        '
        Me.idPag.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.idPag.FieldName = "id"
        Me.idPag.Name = "idPag"
        Me.idPag.Visible = True
        Me.idPag.VisibleIndex = 3
        '
        'excluir
        '
        Me.excluir.Caption = "btnExcluir"
        Me.excluir.FieldName = "btnExcluir"
        Me.excluir.Name = "excluir"
        Me.excluir.Visible = True
        Me.excluir.VisibleIndex = 4
        '
        'descricao
        '
        Me.descricao.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.descricao.FieldName = "descricao"
        Me.descricao.Name = "descricao"
        Me.descricao.Visible = True
        Me.descricao.VisibleIndex = 0
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'id
        '
        Me.id.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.id.FieldName = "id"
        Me.id.Name = "id"
        Me.id.Visible = True
        Me.id.VisibleIndex = 1
        '
        'tipo
        '
        Me.tipo.FieldName = "tipo"
        Me.tipo.Name = "tipo"
        Me.tipo.Visible = True
        Me.tipo.VisibleIndex = 2
        '
        'lcBaseTitulo
        '
        Me.lcBaseTitulo.AllowCustomization = False
        Me.lcBaseTitulo.Controls.Add(Me.btnFechar)
        Me.lcBaseTitulo.Controls.Add(Me.lblTitulo)
        Me.lcBaseTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseTitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseTitulo.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseTitulo.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseTitulo.Name = "lcBaseTitulo"
        Me.lcBaseTitulo.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1055, 451, 650, 400))
        Me.lcBaseTitulo.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseTitulo.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseTitulo.Root = Me.lcgBaseTitulo
        Me.lcBaseTitulo.Size = New System.Drawing.Size(710, 80)
        Me.lcBaseTitulo.TabIndex = 0
        Me.lcBaseTitulo.Text = "LayoutControl1"
        '
        'btnFechar
        '
        Me.btnFechar.Appearance.BackColor = System.Drawing.Color.White
        Me.btnFechar.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFechar.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.btnFechar.Appearance.Options.UseBackColor = True
        Me.btnFechar.Appearance.Options.UseFont = True
        Me.btnFechar.Appearance.Options.UseForeColor = True
        Me.btnFechar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFechar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFechar.ImageOptions.Image = My.Resources.Resources.fecharForm40x40
        Me.btnFechar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnFechar.Location = New System.Drawing.Point(650, 0)
        Me.btnFechar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(60, 80)
        Me.btnFechar.TabIndex = 5
        '
        'lblTitulo
        '
        Me.lblTitulo.Appearance.BackColor = System.Drawing.Color.White
        Me.lblTitulo.Appearance.Font = New System.Drawing.Font("Roboto", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblTitulo.Appearance.Options.UseBackColor = True
        Me.lblTitulo.Appearance.Options.UseFont = True
        Me.lblTitulo.Appearance.Options.UseForeColor = True
        Me.lblTitulo.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTitulo.ImageOptions.Image = My.Resources.Resources.TituloDesconto
        Me.lblTitulo.Location = New System.Drawing.Point(-2, 0)
        Me.lblTitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(652, 80)
        Me.lblTitulo.TabIndex = 4
        Me.lblTitulo.Text = "  Finalização de Pedido"
        '
        'lcgBaseTitulo
        '
        Me.lcgBaseTitulo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBaseTitulo.GroupBordersVisible = False
        Me.lcgBaseTitulo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTitulo, Me.lciBtnFinalizar})
        Me.lcgBaseTitulo.Name = "Root"
        Me.lcgBaseTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgBaseTitulo.Size = New System.Drawing.Size(710, 80)
        Me.lcgBaseTitulo.TextVisible = False
        '
        'lciTitulo
        '
        Me.lciTitulo.Control = Me.lblTitulo
        Me.lciTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciTitulo.MaxSize = New System.Drawing.Size(0, 80)
        Me.lciTitulo.MinSize = New System.Drawing.Size(66, 80)
        Me.lciTitulo.Name = "lciTitulo"
        Me.lciTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(-2, 0, 0, 0)
        Me.lciTitulo.Size = New System.Drawing.Size(650, 80)
        Me.lciTitulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTitulo.Text = "Finalização"
        Me.lciTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTitulo.TextVisible = False
        '
        'lciBtnFinalizar
        '
        Me.lciBtnFinalizar.Control = Me.btnFechar
        Me.lciBtnFinalizar.Location = New System.Drawing.Point(650, 0)
        Me.lciBtnFinalizar.MaxSize = New System.Drawing.Size(60, 80)
        Me.lciBtnFinalizar.MinSize = New System.Drawing.Size(60, 80)
        Me.lciBtnFinalizar.Name = "lciBtnFinalizar"
        Me.lciBtnFinalizar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFinalizar.Size = New System.Drawing.Size(60, 80)
        Me.lciBtnFinalizar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFinalizar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFinalizar.TextVisible = False
        '
        'lciBase
        '
        Me.lciBase.AllowCustomization = False
        Me.lciBase.Controls.Add(Me.Panel1)
        Me.lciBase.Controls.Add(Me.lblLancado)
        Me.lciBase.Controls.Add(Me.lblTroco)
        Me.lciBase.Controls.Add(Me.lblTotal)
        Me.lciBase.Controls.Add(Me.lblTaxa)
        Me.lciBase.Controls.Add(Me.lblDesconto)
        Me.lciBase.Controls.Add(Me.lblAcrescimo)
        Me.lciBase.Controls.Add(Me.lblSubTotal)
        Me.lciBase.Controls.Add(Me.pcValor)
        Me.lciBase.Controls.Add(Me.pcClienteRetira)
        Me.lciBase.Controls.Add(Me.pcTempoEntrega)
        Me.lciBase.Controls.Add(Me.grdControlLancados)
        Me.lciBase.Controls.Add(Me.grdControlPagamentos)
        Me.lciBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lciBase.Location = New System.Drawing.Point(0, 80)
        Me.lciBase.Name = "lciBase"
        Me.lciBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1055, 451, 650, 400))
        Me.lciBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lciBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lciBase.Root = Me.lcgBase
        Me.lciBase.Size = New System.Drawing.Size(710, 608)
        Me.lciBase.TabIndex = 1
        Me.lciBase.Text = "LayoutControl1"
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.Resources.fundoTextBase202
        Me.Panel1.Controls.Add(Me.LabelControl3)
        Me.Panel1.Controls.Add(Me.txtVoucher)
        Me.Panel1.Location = New System.Drawing.Point(12, 546)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(100, 50)
        Me.Panel1.TabIndex = 13
        Me.Panel1.Visible = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(53, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl3.TabIndex = 9
        Me.LabelControl3.Text = "Voucher"
        '
        'txtVoucher
        '
        Me.txtVoucher.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVoucher.EditValue = ""
        Me.txtVoucher.Location = New System.Drawing.Point(6, 11)
        Me.txtVoucher.Name = "txtVoucher"
        Me.txtVoucher.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoucher.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtVoucher.Properties.Appearance.Options.UseFont = True
        Me.txtVoucher.Properties.Appearance.Options.UseForeColor = True
        Me.txtVoucher.Properties.Appearance.Options.UseTextOptions = True
        Me.txtVoucher.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtVoucher.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtVoucher.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtVoucher.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtVoucher.Size = New System.Drawing.Size(88, 30)
        Me.txtVoucher.TabIndex = 3
        '
        'lblLancado
        '
        Me.lblLancado.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblLancado.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLancado.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblLancado.Appearance.Options.UseBackColor = True
        Me.lblLancado.Appearance.Options.UseFont = True
        Me.lblLancado.Appearance.Options.UseForeColor = True
        Me.lblLancado.Appearance.Options.UseTextOptions = True
        Me.lblLancado.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblLancado.Location = New System.Drawing.Point(417, 532)
        Me.lblLancado.Name = "lblLancado"
        Me.lblLancado.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.lblLancado.Size = New System.Drawing.Size(281, 30)
        Me.lblLancado.TabIndex = 19
        Me.lblLancado.Text = "0,00"
        '
        'lblTroco
        '
        Me.lblTroco.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblTroco.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTroco.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblTroco.Appearance.Options.UseBackColor = True
        Me.lblTroco.Appearance.Options.UseFont = True
        Me.lblTroco.Appearance.Options.UseForeColor = True
        Me.lblTroco.Appearance.Options.UseTextOptions = True
        Me.lblTroco.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTroco.Location = New System.Drawing.Point(409, 566)
        Me.lblTroco.Name = "lblTroco"
        Me.lblTroco.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.lblTroco.Size = New System.Drawing.Size(289, 30)
        Me.lblTroco.TabIndex = 18
        Me.lblTroco.Text = "0,00"
        '
        'lblTotal
        '
        Me.lblTotal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblTotal.Appearance.Font = New System.Drawing.Font("Roboto", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTotal.Appearance.Options.UseBackColor = True
        Me.lblTotal.Appearance.Options.UseFont = True
        Me.lblTotal.Appearance.Options.UseForeColor = True
        Me.lblTotal.Appearance.Options.UseTextOptions = True
        Me.lblTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotal.Location = New System.Drawing.Point(407, 461)
        Me.lblTotal.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.lblTotal.Size = New System.Drawing.Size(293, 69)
        Me.lblTotal.TabIndex = 17
        Me.lblTotal.Text = "0,00"
        '
        'lblTaxa
        '
        Me.lblTaxa.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblTaxa.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxa.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblTaxa.Appearance.Options.UseBackColor = True
        Me.lblTaxa.Appearance.Options.UseFont = True
        Me.lblTaxa.Appearance.Options.UseForeColor = True
        Me.lblTaxa.Appearance.Options.UseTextOptions = True
        Me.lblTaxa.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTaxa.Location = New System.Drawing.Point(417, 429)
        Me.lblTaxa.Name = "lblTaxa"
        Me.lblTaxa.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.lblTaxa.Size = New System.Drawing.Size(281, 30)
        Me.lblTaxa.TabIndex = 16
        Me.lblTaxa.Text = "0,00"
        '
        'lblDesconto
        '
        Me.lblDesconto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblDesconto.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesconto.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblDesconto.Appearance.Options.UseBackColor = True
        Me.lblDesconto.Appearance.Options.UseFont = True
        Me.lblDesconto.Appearance.Options.UseForeColor = True
        Me.lblDesconto.Appearance.Options.UseTextOptions = True
        Me.lblDesconto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblDesconto.Location = New System.Drawing.Point(417, 395)
        Me.lblDesconto.Name = "lblDesconto"
        Me.lblDesconto.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.lblDesconto.Size = New System.Drawing.Size(281, 30)
        Me.lblDesconto.TabIndex = 15
        Me.lblDesconto.Text = "0,00"
        '
        'lblAcrescimo
        '
        Me.lblAcrescimo.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblAcrescimo.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAcrescimo.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblAcrescimo.Appearance.Options.UseBackColor = True
        Me.lblAcrescimo.Appearance.Options.UseFont = True
        Me.lblAcrescimo.Appearance.Options.UseForeColor = True
        Me.lblAcrescimo.Appearance.Options.UseTextOptions = True
        Me.lblAcrescimo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblAcrescimo.Location = New System.Drawing.Point(417, 361)
        Me.lblAcrescimo.Name = "lblAcrescimo"
        Me.lblAcrescimo.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.lblAcrescimo.Size = New System.Drawing.Size(281, 30)
        Me.lblAcrescimo.TabIndex = 14
        Me.lblAcrescimo.Text = "0,00"
        '
        'lblSubTotal
        '
        Me.lblSubTotal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblSubTotal.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubTotal.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblSubTotal.Appearance.Options.UseBackColor = True
        Me.lblSubTotal.Appearance.Options.UseFont = True
        Me.lblSubTotal.Appearance.Options.UseForeColor = True
        Me.lblSubTotal.Appearance.Options.UseTextOptions = True
        Me.lblSubTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblSubTotal.Location = New System.Drawing.Point(417, 327)
        Me.lblSubTotal.Name = "lblSubTotal"
        Me.lblSubTotal.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.lblSubTotal.Size = New System.Drawing.Size(281, 30)
        Me.lblSubTotal.TabIndex = 13
        Me.lblSubTotal.Text = "0,00"
        '
        'pcValor
        '
        Me.pcValor.BackgroundImage = My.Resources.Resources.fundoTextBase202
        Me.pcValor.Controls.Add(Me.LabelControl1)
        Me.pcValor.Controls.Add(Me.txtValor)
        Me.pcValor.Location = New System.Drawing.Point(116, 546)
        Me.pcValor.Name = "pcValor"
        Me.pcValor.Size = New System.Drawing.Size(199, 50)
        Me.pcValor.TabIndex = 12
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(162, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl1.TabIndex = 9
        Me.LabelControl1.Text = "Valor"
        '
        'txtValor
        '
        Me.txtValor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValor.EditValue = "0,00"
        Me.txtValor.Location = New System.Drawing.Point(3, 14)
        Me.txtValor.Name = "txtValor"
        Me.txtValor.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtValor.Properties.Appearance.Options.UseFont = True
        Me.txtValor.Properties.Appearance.Options.UseForeColor = True
        Me.txtValor.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValor.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValor.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtValor.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtValor.Size = New System.Drawing.Size(187, 30)
        Me.txtValor.TabIndex = 3
        '
        'pcClienteRetira
        '
        Me.pcClienteRetira.BackgroundImage = My.Resources.Resources.fundoTextBase202
        Me.pcClienteRetira.Controls.Add(Me.chkClienteRetira)
        Me.pcClienteRetira.Location = New System.Drawing.Point(12, 66)
        Me.pcClienteRetira.Name = "pcClienteRetira"
        Me.pcClienteRetira.Size = New System.Drawing.Size(280, 50)
        Me.pcClienteRetira.TabIndex = 11
        '
        'chkClienteRetira
        '
        Me.chkClienteRetira.Location = New System.Drawing.Point(7, 11)
        Me.chkClienteRetira.Name = "chkClienteRetira"
        Me.chkClienteRetira.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkClienteRetira.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.chkClienteRetira.Properties.Appearance.Options.UseFont = True
        Me.chkClienteRetira.Properties.Appearance.Options.UseForeColor = True
        Me.chkClienteRetira.Properties.Caption = " Cliente Retira Balcão"
        Me.chkClienteRetira.Size = New System.Drawing.Size(247, 29)
        Me.chkClienteRetira.TabIndex = 1
        '
        'pcTempoEntrega
        '
        Me.pcTempoEntrega.BackgroundImage = My.Resources.Resources.fundoTextBase202
        Me.pcTempoEntrega.Controls.Add(Me.lblPrevisao)
        Me.pcTempoEntrega.Controls.Add(Me.LabelControl2)
        Me.pcTempoEntrega.Controls.Add(Me.txtTempoEntrega)
        Me.pcTempoEntrega.Location = New System.Drawing.Point(12, 12)
        Me.pcTempoEntrega.Name = "pcTempoEntrega"
        Me.pcTempoEntrega.Size = New System.Drawing.Size(280, 50)
        Me.pcTempoEntrega.TabIndex = 10
        '
        'lblPrevisao
        '
        Me.lblPrevisao.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblPrevisao.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrevisao.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblPrevisao.Appearance.Options.UseBackColor = True
        Me.lblPrevisao.Appearance.Options.UseFont = True
        Me.lblPrevisao.Appearance.Options.UseForeColor = True
        Me.lblPrevisao.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblPrevisao.Location = New System.Drawing.Point(97, 17)
        Me.lblPrevisao.Name = "lblPrevisao"
        Me.lblPrevisao.Size = New System.Drawing.Size(174, 25)
        Me.lblPrevisao.TabIndex = 6
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(6, 3)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(91, 13)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Tempo de Entrega"
        '
        'txtTempoEntrega
        '
        Me.txtTempoEntrega.EditValue = ""
        Me.txtTempoEntrega.Location = New System.Drawing.Point(16, 15)
        Me.txtTempoEntrega.Name = "txtTempoEntrega"
        Me.txtTempoEntrega.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTempoEntrega.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtTempoEntrega.Properties.Appearance.Options.UseFont = True
        Me.txtTempoEntrega.Properties.Appearance.Options.UseForeColor = True
        Me.txtTempoEntrega.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTempoEntrega.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtTempoEntrega.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtTempoEntrega.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTempoEntrega.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTempoEntrega.Properties.MaxLength = 3
        Me.txtTempoEntrega.Size = New System.Drawing.Size(72, 30)
        Me.txtTempoEntrega.TabIndex = 0
        '
        'grdControlLancados
        '
        Me.grdControlLancados.Location = New System.Drawing.Point(319, 12)
        Me.grdControlLancados.MainView = Me.tvLancados
        Me.grdControlLancados.Name = "grdControlLancados"
        Me.grdControlLancados.Size = New System.Drawing.Size(379, 311)
        Me.grdControlLancados.TabIndex = 4
        Me.grdControlLancados.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvLancados})
        '
        'tvLancados
        '
        Me.tvLancados.Appearance.EmptySpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tvLancados.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tvLancados.Appearance.ItemFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.tvLancados.Appearance.ItemFocused.Options.UseBackColor = True
        Me.tvLancados.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.valor, Me.descricaoPag, Me.tipoPag, Me.idPag, Me.excluir})
        Me.tvLancados.ContextButtonOptions.AnimationType = DevExpress.Utils.ContextAnimationType.OutAnimation
        ContextButton1.AlignmentOptions.Panel = DevExpress.Utils.ContextItemPanel.Right
        ContextButton1.AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Near
        ContextButton1.Id = New System.Guid("228b98df-921b-4985-8a7b-891c6fd4e030")
        ContextButton1.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ContextButton1.Name = "btnExcluir"
        Me.tvLancados.ContextButtons.Add(ContextButton1)
        Me.tvLancados.GridControl = Me.grdControlLancados
        Me.tvLancados.Name = "tvLancados"
        Me.tvLancados.OptionsTiles.IndentBetweenGroups = 0
        Me.tvLancados.OptionsTiles.IndentBetweenItems = 0
        Me.tvLancados.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(2)
        Me.tvLancados.OptionsTiles.ItemSize = New System.Drawing.Size(420, 50)
        Me.tvLancados.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.tvLancados.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvLancados.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        TileColumnDefinition1.Length.Value = 10.0R
        TileColumnDefinition2.Length.Value = 258.0R
        TileColumnDefinition2.PaddingLeft = 5
        TileColumnDefinition3.Length.Value = 120.0R
        TileColumnDefinition3.PaddingRight = 5
        TileColumnDefinition4.Length.Value = 32.0R
        Me.tvLancados.TileColumns.Add(TileColumnDefinition1)
        Me.tvLancados.TileColumns.Add(TileColumnDefinition2)
        Me.tvLancados.TileColumns.Add(TileColumnDefinition3)
        Me.tvLancados.TileColumns.Add(TileColumnDefinition4)
        TileRowDefinition1.Length.Value = 100.0R
        Me.tvLancados.TileRows.Add(TileRowDefinition1)
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.valor
        TileViewItemElement1.ColumnIndex = 2
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.Text = "valor"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Column = Me.descricaoPag
        TileViewItemElement2.ColumnIndex = 1
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement2.Text = "descricaoPag"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement3.Column = Me.tipoPag
        TileViewItemElement3.ColumnIndex = 1
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement3.Text = "tipoPag"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement3.TextVisible = False
        TileViewItemElement4.ImageOptions.Image = My.Resources.Resources.BarraAzul
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement4.Text = "element1"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.TextVisible = False
        TileViewItemElement5.Column = Me.idPag
        TileViewItemElement5.ColumnIndex = 1
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement5.Text = "idPag"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement5.TextVisible = False
        TileViewItemElement6.Column = Me.excluir
        TileViewItemElement6.ColumnIndex = 3
        TileViewItemElement6.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement6.Text = "excluir"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        Me.tvLancados.TileTemplate.Add(TileViewItemElement1)
        Me.tvLancados.TileTemplate.Add(TileViewItemElement2)
        Me.tvLancados.TileTemplate.Add(TileViewItemElement3)
        Me.tvLancados.TileTemplate.Add(TileViewItemElement4)
        Me.tvLancados.TileTemplate.Add(TileViewItemElement5)
        Me.tvLancados.TileTemplate.Add(TileViewItemElement6)
        '
        'grdControlPagamentos
        '
        Me.grdControlPagamentos.Location = New System.Drawing.Point(12, 120)
        Me.grdControlPagamentos.MainView = Me.tvPagamentos
        Me.grdControlPagamentos.Name = "grdControlPagamentos"
        Me.grdControlPagamentos.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoEdit1})
        Me.grdControlPagamentos.Size = New System.Drawing.Size(303, 422)
        Me.grdControlPagamentos.TabIndex = 2
        Me.grdControlPagamentos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvPagamentos})
        '
        'tvPagamentos
        '
        Me.tvPagamentos.Appearance.EmptySpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tvPagamentos.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tvPagamentos.Appearance.ItemFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.tvPagamentos.Appearance.ItemFocused.Options.UseBackColor = True
        Me.tvPagamentos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.descricao, Me.id, Me.tipo})
        Me.tvPagamentos.GridControl = Me.grdControlPagamentos
        Me.tvPagamentos.Name = "tvPagamentos"
        Me.tvPagamentos.OptionsTiles.IndentBetweenGroups = 0
        Me.tvPagamentos.OptionsTiles.IndentBetweenItems = 0
        Me.tvPagamentos.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(1)
        Me.tvPagamentos.OptionsTiles.ItemSize = New System.Drawing.Size(514, 50)
        Me.tvPagamentos.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.tvPagamentos.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvPagamentos.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        TileColumnDefinition5.Length.Value = 8.0R
        TileColumnDefinition6.Length.Value = 191.0R
        TileColumnDefinition6.PaddingLeft = 5
        TileColumnDefinition7.Length.Value = 0.0R
        TileColumnDefinition8.Length.Value = 313.0R
        Me.tvPagamentos.TileColumns.Add(TileColumnDefinition5)
        Me.tvPagamentos.TileColumns.Add(TileColumnDefinition6)
        Me.tvPagamentos.TileColumns.Add(TileColumnDefinition7)
        Me.tvPagamentos.TileColumns.Add(TileColumnDefinition8)
        Me.tvPagamentos.TileRows.Add(TileRowDefinition2)
        TileSpan1.ColumnIndex = 1
        TileSpan1.ColumnSpan = 3
        Me.tvPagamentos.TileSpans.Add(TileSpan1)
        TileViewItemElement7.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement7.Appearance.Normal.Options.UseFont = True
        TileViewItemElement7.Column = Me.descricao
        TileViewItemElement7.ColumnIndex = 3
        TileViewItemElement7.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement7.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Right
        TileViewItemElement7.Text = "descricao"
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement8.Column = Me.id
        TileViewItemElement8.ColumnIndex = 3
        TileViewItemElement8.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement8.Text = "id"
        TileViewItemElement8.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement8.TextVisible = False
        TileViewItemElement9.ImageOptions.Image = My.Resources.Resources.BarraAzul
        TileViewItemElement9.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement9.Text = "element1"
        TileViewItemElement9.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement9.Width = 2
        TileViewItemElement10.Column = Me.tipo
        TileViewItemElement10.ColumnIndex = 1
        TileViewItemElement10.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement10.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement10.Text = "tipo"
        TileViewItemElement10.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileViewItemElement10.TextVisible = False
        Me.tvPagamentos.TileTemplate.Add(TileViewItemElement7)
        Me.tvPagamentos.TileTemplate.Add(TileViewItemElement8)
        Me.tvPagamentos.TileTemplate.Add(TileViewItemElement9)
        Me.tvPagamentos.TileTemplate.Add(TileViewItemElement10)
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciFormasPagamento, Me.lciLancados, Me.lciTempoEntrega, Me.lciClienteRetira, Me.lciSubTotal, Me.lciAcrescimo, Me.lciDesconto, Me.lciTaxa, Me.lciTotal, Me.lciTroco, Me.lciLancadoPg, Me.lciValor, Me.lciVoucher})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(710, 608)
        Me.lcgBase.TextVisible = False
        '
        'lciFormasPagamento
        '
        Me.lciFormasPagamento.Control = Me.grdControlPagamentos
        Me.lciFormasPagamento.Location = New System.Drawing.Point(0, 108)
        Me.lciFormasPagamento.MinSize = New System.Drawing.Size(104, 40)
        Me.lciFormasPagamento.Name = "lciFormasPagamento"
        Me.lciFormasPagamento.Size = New System.Drawing.Size(307, 426)
        Me.lciFormasPagamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFormasPagamento.TextLocation = DevExpress.Utils.Locations.Right
        Me.lciFormasPagamento.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFormasPagamento.TextVisible = False
        '
        'lciLancados
        '
        Me.lciLancados.Control = Me.grdControlLancados
        Me.lciLancados.Location = New System.Drawing.Point(307, 0)
        Me.lciLancados.MinSize = New System.Drawing.Size(104, 24)
        Me.lciLancados.Name = "lciLancados"
        Me.lciLancados.Size = New System.Drawing.Size(383, 315)
        Me.lciLancados.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLancados.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLancados.TextVisible = False
        '
        'lciTempoEntrega
        '
        Me.lciTempoEntrega.Control = Me.pcTempoEntrega
        Me.lciTempoEntrega.Location = New System.Drawing.Point(0, 0)
        Me.lciTempoEntrega.MaxSize = New System.Drawing.Size(284, 54)
        Me.lciTempoEntrega.MinSize = New System.Drawing.Size(284, 54)
        Me.lciTempoEntrega.Name = "lciTempoEntrega"
        Me.lciTempoEntrega.Size = New System.Drawing.Size(307, 54)
        Me.lciTempoEntrega.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTempoEntrega.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTempoEntrega.TextVisible = False
        '
        'lciClienteRetira
        '
        Me.lciClienteRetira.Control = Me.pcClienteRetira
        Me.lciClienteRetira.Location = New System.Drawing.Point(0, 54)
        Me.lciClienteRetira.MaxSize = New System.Drawing.Size(284, 54)
        Me.lciClienteRetira.MinSize = New System.Drawing.Size(284, 54)
        Me.lciClienteRetira.Name = "lciClienteRetira"
        Me.lciClienteRetira.Size = New System.Drawing.Size(307, 54)
        Me.lciClienteRetira.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciClienteRetira.TextSize = New System.Drawing.Size(0, 0)
        Me.lciClienteRetira.TextVisible = False
        '
        'lciSubTotal
        '
        Me.lciSubTotal.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lciSubTotal.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciSubTotal.AppearanceItemCaption.Options.UseBackColor = True
        Me.lciSubTotal.AppearanceItemCaption.Options.UseFont = True
        Me.lciSubTotal.Control = Me.lblSubTotal
        Me.lciSubTotal.Location = New System.Drawing.Point(307, 315)
        Me.lciSubTotal.MaxSize = New System.Drawing.Size(0, 34)
        Me.lciSubTotal.MinSize = New System.Drawing.Size(169, 34)
        Me.lciSubTotal.Name = "lciSubTotal"
        Me.lciSubTotal.Size = New System.Drawing.Size(383, 34)
        Me.lciSubTotal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSubTotal.Text = " Subtotal"
        Me.lciSubTotal.TextSize = New System.Drawing.Size(95, 24)
        '
        'lciAcrescimo
        '
        Me.lciAcrescimo.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lciAcrescimo.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciAcrescimo.AppearanceItemCaption.Options.UseBackColor = True
        Me.lciAcrescimo.AppearanceItemCaption.Options.UseFont = True
        Me.lciAcrescimo.Control = Me.lblAcrescimo
        Me.lciAcrescimo.Location = New System.Drawing.Point(307, 349)
        Me.lciAcrescimo.MaxSize = New System.Drawing.Size(0, 34)
        Me.lciAcrescimo.MinSize = New System.Drawing.Size(70, 34)
        Me.lciAcrescimo.Name = "lciAcrescimo"
        Me.lciAcrescimo.Size = New System.Drawing.Size(383, 34)
        Me.lciAcrescimo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciAcrescimo.Text = " Acréscimo"
        Me.lciAcrescimo.TextSize = New System.Drawing.Size(95, 24)
        '
        'lciDesconto
        '
        Me.lciDesconto.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lciDesconto.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciDesconto.AppearanceItemCaption.Options.UseBackColor = True
        Me.lciDesconto.AppearanceItemCaption.Options.UseFont = True
        Me.lciDesconto.Control = Me.lblDesconto
        Me.lciDesconto.Location = New System.Drawing.Point(307, 383)
        Me.lciDesconto.MaxSize = New System.Drawing.Size(0, 34)
        Me.lciDesconto.MinSize = New System.Drawing.Size(70, 34)
        Me.lciDesconto.Name = "lciDesconto"
        Me.lciDesconto.Size = New System.Drawing.Size(383, 34)
        Me.lciDesconto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDesconto.Text = " Desconto"
        Me.lciDesconto.TextSize = New System.Drawing.Size(95, 24)
        '
        'lciTaxa
        '
        Me.lciTaxa.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lciTaxa.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTaxa.AppearanceItemCaption.Options.UseBackColor = True
        Me.lciTaxa.AppearanceItemCaption.Options.UseFont = True
        Me.lciTaxa.Control = Me.lblTaxa
        Me.lciTaxa.Location = New System.Drawing.Point(307, 417)
        Me.lciTaxa.MaxSize = New System.Drawing.Size(0, 34)
        Me.lciTaxa.MinSize = New System.Drawing.Size(70, 34)
        Me.lciTaxa.Name = "lciTaxa"
        Me.lciTaxa.Size = New System.Drawing.Size(383, 34)
        Me.lciTaxa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTaxa.Text = " Taxa"
        Me.lciTaxa.TextSize = New System.Drawing.Size(95, 24)
        '
        'lciTotal
        '
        Me.lciTotal.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lciTotal.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTotal.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.lciTotal.AppearanceItemCaption.Options.UseBackColor = True
        Me.lciTotal.AppearanceItemCaption.Options.UseFont = True
        Me.lciTotal.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTotal.Control = Me.lblTotal
        Me.lciTotal.Location = New System.Drawing.Point(307, 451)
        Me.lciTotal.MaxSize = New System.Drawing.Size(0, 69)
        Me.lciTotal.MinSize = New System.Drawing.Size(169, 69)
        Me.lciTotal.Name = "lciTotal"
        Me.lciTotal.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciTotal.Size = New System.Drawing.Size(383, 69)
        Me.lciTotal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTotal.Text = " Total"
        Me.lciTotal.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciTotal.TextSize = New System.Drawing.Size(90, 39)
        Me.lciTotal.TextToControlDistance = 0
        '
        'lciTroco
        '
        Me.lciTroco.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lciTroco.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTroco.AppearanceItemCaption.Options.UseBackColor = True
        Me.lciTroco.AppearanceItemCaption.Options.UseFont = True
        Me.lciTroco.Control = Me.lblTroco
        Me.lciTroco.Location = New System.Drawing.Point(307, 554)
        Me.lciTroco.MaxSize = New System.Drawing.Size(0, 34)
        Me.lciTroco.MinSize = New System.Drawing.Size(173, 34)
        Me.lciTroco.Name = "lciTroco"
        Me.lciTroco.Size = New System.Drawing.Size(383, 34)
        Me.lciTroco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTroco.Text = " Troco"
        Me.lciTroco.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciTroco.TextSize = New System.Drawing.Size(90, 23)
        Me.lciTroco.TextToControlDistance = 0
        '
        'lciLancadoPg
        '
        Me.lciLancadoPg.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lciLancadoPg.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciLancadoPg.AppearanceItemCaption.Options.UseBackColor = True
        Me.lciLancadoPg.AppearanceItemCaption.Options.UseFont = True
        Me.lciLancadoPg.Control = Me.lblLancado
        Me.lciLancadoPg.Location = New System.Drawing.Point(307, 520)
        Me.lciLancadoPg.MaxSize = New System.Drawing.Size(0, 34)
        Me.lciLancadoPg.MinSize = New System.Drawing.Size(70, 34)
        Me.lciLancadoPg.Name = "lciLancadoPg"
        Me.lciLancadoPg.Size = New System.Drawing.Size(383, 34)
        Me.lciLancadoPg.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLancadoPg.Text = " Lançado"
        Me.lciLancadoPg.TextSize = New System.Drawing.Size(95, 24)
        '
        'lciValor
        '
        Me.lciValor.Control = Me.pcValor
        Me.lciValor.Location = New System.Drawing.Point(104, 534)
        Me.lciValor.MaxSize = New System.Drawing.Size(0, 54)
        Me.lciValor.MinSize = New System.Drawing.Size(203, 54)
        Me.lciValor.Name = "lciValor"
        Me.lciValor.Size = New System.Drawing.Size(203, 54)
        Me.lciValor.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciValor.TextSize = New System.Drawing.Size(0, 0)
        Me.lciValor.TextVisible = False
        '
        'lciVoucher
        '
        Me.lciVoucher.Control = Me.Panel1
        Me.lciVoucher.CustomizationFormText = "lciVoucher"
        Me.lciVoucher.Location = New System.Drawing.Point(0, 534)
        Me.lciVoucher.Name = "lciVoucher"
        Me.lciVoucher.Size = New System.Drawing.Size(104, 54)
        Me.lciVoucher.Text = "LayoutControlItem"
        Me.lciVoucher.TextSize = New System.Drawing.Size(0, 0)
        Me.lciVoucher.TextVisible = False
        Me.lciVoucher.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcBasebotoes
        '
        Me.lcBasebotoes.AllowCustomization = False
        Me.lcBasebotoes.Controls.Add(Me.btnExcluir)
        Me.lcBasebotoes.Controls.Add(Me.btnBaixaRapida)
        Me.lcBasebotoes.Controls.Add(Me.btnFinalizar)
        Me.lcBasebotoes.Controls.Add(Me.btnDesconto)
        Me.lcBasebotoes.Controls.Add(Me.btnNovo)
        Me.lcBasebotoes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBasebotoes.Location = New System.Drawing.Point(0, 688)
        Me.lcBasebotoes.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBasebotoes.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBasebotoes.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBasebotoes.Name = "lcBasebotoes"
        Me.lcBasebotoes.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1105, 489, 650, 400))
        Me.lcBasebotoes.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBasebotoes.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBasebotoes.Root = Me.lcgBotoes
        Me.lcBasebotoes.Size = New System.Drawing.Size(710, 80)
        Me.lcBasebotoes.TabIndex = 2
        Me.lcBasebotoes.Text = "LayoutControl1"
        '
        'btnExcluir
        '
        Me.btnExcluir.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcluir.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnExcluir.Appearance.Options.UseFont = True
        Me.btnExcluir.Appearance.Options.UseForeColor = True
        Me.btnExcluir.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnExcluir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExcluir.ImageOptions.Image = My.Resources.Resources.novoPadrao32x32
        Me.btnExcluir.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnExcluir.Location = New System.Drawing.Point(320, 0)
        Me.btnExcluir.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnExcluir.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.Size = New System.Drawing.Size(70, 80)
        Me.btnExcluir.TabIndex = 8
        Me.btnExcluir.Text = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Del)"
        '
        'btnBaixaRapida
        '
        Me.btnBaixaRapida.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBaixaRapida.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnBaixaRapida.Appearance.Options.UseFont = True
        Me.btnBaixaRapida.Appearance.Options.UseForeColor = True
        Me.btnBaixaRapida.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnBaixaRapida.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBaixaRapida.ImageOptions.Image = My.Resources.Resources.novoPadrao32x32
        Me.btnBaixaRapida.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnBaixaRapida.Location = New System.Drawing.Point(250, 0)
        Me.btnBaixaRapida.Margin = New System.Windows.Forms.Padding(0)
        Me.btnBaixaRapida.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnBaixaRapida.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnBaixaRapida.Name = "btnBaixaRapida"
        Me.btnBaixaRapida.Size = New System.Drawing.Size(70, 80)
        Me.btnBaixaRapida.TabIndex = 7
        Me.btnBaixaRapida.Text = "Baixa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Rápida(*)"
        '
        'btnFinalizar
        '
        Me.btnFinalizar.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFinalizar.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnFinalizar.Appearance.Options.UseFont = True
        Me.btnFinalizar.Appearance.Options.UseForeColor = True
        Me.btnFinalizar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFinalizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFinalizar.ImageOptions.Image = My.Resources.Resources.finalizaPadrao32x32
        Me.btnFinalizar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnFinalizar.Location = New System.Drawing.Point(460, 0)
        Me.btnFinalizar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnFinalizar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnFinalizar.Name = "btnFinalizar"
        Me.btnFinalizar.Size = New System.Drawing.Size(70, 80)
        Me.btnFinalizar.TabIndex = 6
        Me.btnFinalizar.Text = "Finalizar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        '
        'btnDesconto
        '
        Me.btnDesconto.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDesconto.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnDesconto.Appearance.Options.UseFont = True
        Me.btnDesconto.Appearance.Options.UseForeColor = True
        Me.btnDesconto.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnDesconto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDesconto.ImageOptions.Image = My.Resources.Resources.descontoPadrao32x32
        Me.btnDesconto.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnDesconto.Location = New System.Drawing.Point(390, 0)
        Me.btnDesconto.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnDesconto.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnDesconto.Name = "btnDesconto"
        Me.btnDesconto.Size = New System.Drawing.Size(70, 80)
        Me.btnDesconto.TabIndex = 5
        Me.btnDesconto.Text = "Desconto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F4)"
        '
        'btnNovo
        '
        Me.btnNovo.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNovo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnNovo.Appearance.Options.UseFont = True
        Me.btnNovo.Appearance.Options.UseForeColor = True
        Me.btnNovo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnNovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNovo.ImageOptions.Image = My.Resources.Resources.novoPadrao32x32
        Me.btnNovo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnNovo.Location = New System.Drawing.Point(180, 0)
        Me.btnNovo.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.Size = New System.Drawing.Size(70, 80)
        Me.btnNovo.TabIndex = 4
        Me.btnNovo.Text = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        '
        'lcgBotoes
        '
        Me.lcgBotoes.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcgBotoes.AppearanceGroup.Options.UseBackColor = True
        Me.lcgBotoes.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBotoes.GroupBordersVisible = False
        Me.lcgBotoes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciNovo, Me.lciBtnDesconto, Me.lciBtnFinalizarBarra, Me.lciBaixaRapida, Me.lciExcluir})
        Me.lcgBotoes.Name = "Root"
        Me.lcgBotoes.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgBotoes.Size = New System.Drawing.Size(710, 80)
        Me.lcgBotoes.TextVisible = False
        '
        'lciNovo
        '
        Me.lciNovo.Control = Me.btnNovo
        Me.lciNovo.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.lciNovo.FillControlToClientArea = False
        Me.lciNovo.Location = New System.Drawing.Point(0, 0)
        Me.lciNovo.MaxSize = New System.Drawing.Size(0, 80)
        Me.lciNovo.MinSize = New System.Drawing.Size(1, 80)
        Me.lciNovo.Name = "lciNovo"
        Me.lciNovo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciNovo.Size = New System.Drawing.Size(250, 80)
        Me.lciNovo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNovo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciNovo.TextVisible = False
        '
        'lciBtnDesconto
        '
        Me.lciBtnDesconto.Control = Me.btnDesconto
        Me.lciBtnDesconto.ControlAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lciBtnDesconto.FillControlToClientArea = False
        Me.lciBtnDesconto.Location = New System.Drawing.Point(390, 0)
        Me.lciBtnDesconto.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnDesconto.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnDesconto.Name = "lciBtnDesconto"
        Me.lciBtnDesconto.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnDesconto.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnDesconto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnDesconto.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnDesconto.TextVisible = False
        '
        'lciBtnFinalizarBarra
        '
        Me.lciBtnFinalizarBarra.Control = Me.btnFinalizar
        Me.lciBtnFinalizarBarra.FillControlToClientArea = False
        Me.lciBtnFinalizarBarra.Location = New System.Drawing.Point(460, 0)
        Me.lciBtnFinalizarBarra.MaxSize = New System.Drawing.Size(0, 80)
        Me.lciBtnFinalizarBarra.MinSize = New System.Drawing.Size(1, 80)
        Me.lciBtnFinalizarBarra.Name = "lciBtnFinalizarBarra"
        Me.lciBtnFinalizarBarra.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFinalizarBarra.Size = New System.Drawing.Size(250, 80)
        Me.lciBtnFinalizarBarra.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFinalizarBarra.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFinalizarBarra.TextVisible = False
        '
        'lciBaixaRapida
        '
        Me.lciBaixaRapida.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciBaixaRapida.AppearanceItemCaption.Options.UseFont = True
        Me.lciBaixaRapida.Control = Me.btnBaixaRapida
        Me.lciBaixaRapida.Location = New System.Drawing.Point(250, 0)
        Me.lciBaixaRapida.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBaixaRapida.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBaixaRapida.Name = "lciBaixaRapida"
        Me.lciBaixaRapida.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBaixaRapida.Size = New System.Drawing.Size(70, 80)
        Me.lciBaixaRapida.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBaixaRapida.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBaixaRapida.TextVisible = False
        '
        'lciExcluir
        '
        Me.lciExcluir.Control = Me.btnExcluir
        Me.lciExcluir.Location = New System.Drawing.Point(320, 0)
        Me.lciExcluir.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciExcluir.MinSize = New System.Drawing.Size(70, 80)
        Me.lciExcluir.Name = "lciExcluir"
        Me.lciExcluir.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciExcluir.Size = New System.Drawing.Size(70, 80)
        Me.lciExcluir.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciExcluir.TextSize = New System.Drawing.Size(0, 0)
        Me.lciExcluir.TextVisible = False
        '
        'frm_delivery_finaliza_pedido
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(710, 768)
        Me.Controls.Add(Me.lciBase)
        Me.Controls.Add(Me.lcBasebotoes)
        Me.Controls.Add(Me.lcBaseTitulo)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_delivery_finaliza_pedido"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_delivery_finaliza_pedido"
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseTitulo.ResumeLayout(False)
        CType(Me.lcgBaseTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFinalizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lciBase.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.txtVoucher.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcValor.ResumeLayout(False)
        Me.pcValor.PerformLayout()
        CType(Me.txtValor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcClienteRetira.ResumeLayout(False)
        CType(Me.chkClienteRetira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcTempoEntrega.ResumeLayout(False)
        Me.pcTempoEntrega.PerformLayout()
        CType(Me.txtTempoEntrega.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlLancados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvLancados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPagamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvPagamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFormasPagamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLancados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTempoEntrega, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciClienteRetira, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSubTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAcrescimo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDesconto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTaxa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTroco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLancadoPg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciValor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciVoucher, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBasebotoes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBasebotoes.ResumeLayout(False)
        CType(Me.lcgBotoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNovo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnDesconto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFinalizarBarra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBaixaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciExcluir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
