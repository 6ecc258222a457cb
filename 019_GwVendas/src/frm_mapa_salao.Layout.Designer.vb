Partial Class frm_mapa_salao
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement6 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement7 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement8 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.mesa = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.total_com_servico = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tempo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.fechada = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.bloqueio = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.numeroPedido = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.AgrupadoColumn = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.ocupada = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.totalMinutos = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.chkBtnOcupados = New DevExpress.XtraEditors.CheckButton()
        Me.pnlOrdenacao = New System.Windows.Forms.Panel()
        Me.cboMapaOrdenacao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkBtnOcultarGrid = New DevExpress.XtraEditors.CheckButton()
        Me.btnConfirmar = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblMapaValorGeral = New DevExpress.XtraEditors.LabelControl()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.btnFechar = New DevExpress.XtraEditors.SimpleButton()
        Me.lblMapaTotalGeral = New DevExpress.XtraEditors.LabelControl()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlMapa = New DevExpress.XtraGrid.GridControl()
        Me.tvMapa = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.total = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.servico = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tpMapa = New DevExpress.Utils.ToolTipController(Me.components)
        Me.btnMaximizar = New DevExpress.XtraEditors.SimpleButton()
        Me.chkBtnMapaMesaBloqueadas = New DevExpress.XtraEditors.CheckButton()
        Me.chkBtnMapaMesaAgrupada = New DevExpress.XtraEditors.CheckButton()
        Me.chkBtnMapaMesaFechada = New DevExpress.XtraEditors.CheckButton()
        Me.chkBtnMapaMesaAberta = New DevExpress.XtraEditors.CheckButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciMapa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTotalGeral = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciValorGeral = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciStatus = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciProdutos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBarra = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciOpcaoFiltro = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAumentarMapaSalao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnConfirmar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkBtnOcultarGrid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciChkBtnMapaOcupada = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tmrIniciaThreadSalao = New System.Windows.Forms.Timer(Me.components)
        Me.tmrMonitoraThreadSalao = New System.Windows.Forms.Timer(Me.components)
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        Me.pnlOrdenacao.SuspendLayout()
        CType(Me.cboMapaOrdenacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTotalGeral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciValorGeral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOpcaoFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAumentarMapaSalao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnConfirmar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkBtnOcultarGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkBtnMapaOcupada, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mesa
        '
        Me.mesa.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.mesa.FieldName = "mesa"
        Me.mesa.Name = "mesa"
        Me.mesa.Visible = True
        Me.mesa.VisibleIndex = 0
        '
        'total_com_servico
        '
        Me.total_com_servico.DisplayFormat.FormatString = "#,###.00"
        Me.total_com_servico.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.total_com_servico.FieldName = "total_com_servico"
        Me.total_com_servico.Name = "total_com_servico"
        Me.total_com_servico.Visible = True
        Me.total_com_servico.VisibleIndex = 3
        '
        'tempo
        '
        Me.tempo.FieldName = "tempo"
        Me.tempo.Name = "tempo"
        Me.tempo.Visible = True
        Me.tempo.VisibleIndex = 4
        '
        'fechada
        '
        Me.fechada.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fechada.FieldName = "fechada"
        Me.fechada.Name = "fechada"
        Me.fechada.ToolTip = "Fechada"
        Me.fechada.Visible = True
        Me.fechada.VisibleIndex = 6
        '
        'bloqueio
        '
        Me.bloqueio.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.bloqueio.FieldName = "bloqueio"
        Me.bloqueio.Name = "bloqueio"
        Me.bloqueio.ToolTip = "Cartão Bloqueado"
        Me.bloqueio.Visible = True
        Me.bloqueio.VisibleIndex = 7
        '
        'numeroPedido
        '
        Me.numeroPedido.Caption = "Nº Pedido"
        Me.numeroPedido.FieldName = "numero_pedido"
        Me.numeroPedido.Name = "numeroPedido"
        '
        'AgrupadoColumn
        '
        Me.AgrupadoColumn.Caption = "Numero Agrupamento"
        Me.AgrupadoColumn.FieldName = "agrupado"
        Me.AgrupadoColumn.Name = "AgrupadoColumn"
        Me.AgrupadoColumn.Visible = True
        Me.AgrupadoColumn.VisibleIndex = 8
        '
        'ocupada
        '
        Me.ocupada.Caption = "ocupada"
        Me.ocupada.FieldName = "ocupada"
        Me.ocupada.Name = "ocupada"
        Me.ocupada.Visible = True
        Me.ocupada.VisibleIndex = 9
        '
        'totalMinutos
        '
        Me.totalMinutos.FieldName = "totalMinutos"
        Me.totalMinutos.Name = "totalMinutos"
        Me.totalMinutos.Visible = True
        Me.totalMinutos.VisibleIndex = 5
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.chkBtnOcupados)
        Me.lcBase.Controls.Add(Me.pnlOrdenacao)
        Me.lcBase.Controls.Add(Me.chkBtnOcultarGrid)
        Me.lcBase.Controls.Add(Me.btnConfirmar)
        Me.lcBase.Controls.Add(Me.LabelControl2)
        Me.lcBase.Controls.Add(Me.lblMapaValorGeral)
        Me.lcBase.Controls.Add(Me.lblStatus)
        Me.lcBase.Controls.Add(Me.btnFechar)
        Me.lcBase.Controls.Add(Me.lblMapaTotalGeral)
        Me.lcBase.Controls.Add(Me.grdControlProdutos)
        Me.lcBase.Controls.Add(Me.grdControlMapa)
        Me.lcBase.Controls.Add(Me.btnMaximizar)
        Me.lcBase.Controls.Add(Me.chkBtnMapaMesaBloqueadas)
        Me.lcBase.Controls.Add(Me.chkBtnMapaMesaAgrupada)
        Me.lcBase.Controls.Add(Me.chkBtnMapaMesaFechada)
        Me.lcBase.Controls.Add(Me.chkBtnMapaMesaAberta)
        Me.lcBase.Controls.Add(Me.LabelControl1)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 0)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(531, 243, 650, 400))
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1024, 768)
        Me.lcBase.TabIndex = 0
        Me.lcBase.Text = "LayoutControl1"
        '
        'chkBtnOcupados
        '
        Me.chkBtnOcupados.AllowFocus = False
        Me.chkBtnOcupados.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.chkBtnOcupados.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBtnOcupados.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.chkBtnOcupados.Appearance.Options.UseBackColor = True
        Me.chkBtnOcupados.Appearance.Options.UseFont = True
        Me.chkBtnOcupados.Appearance.Options.UseForeColor = True
        Me.chkBtnOcupados.AppearancePressed.BorderColor = System.Drawing.Color.Transparent
        Me.chkBtnOcupados.AppearancePressed.Image = My.Resources.Resources.btn_status_mapa_salao_ocupado_ativo
        Me.chkBtnOcupados.AppearancePressed.Options.UseBorderColor = True
        Me.chkBtnOcupados.AppearancePressed.Options.UseImage = True
        Me.chkBtnOcupados.BackgroundImage = My.Resources.Resources.btn_status_mapa_salao_ocupado
        Me.chkBtnOcupados.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.chkBtnOcupados.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkBtnOcupados.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.chkBtnOcupados.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.chkBtnOcupados.Location = New System.Drawing.Point(482, 329)
        Me.chkBtnOcupados.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.chkBtnOcupados.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkBtnOcupados.MaximumSize = New System.Drawing.Size(120, 120)
        Me.chkBtnOcupados.MinimumSize = New System.Drawing.Size(120, 120)
        Me.chkBtnOcupados.Name = "chkBtnOcupados"
        Me.chkBtnOcupados.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.chkBtnOcupados.Size = New System.Drawing.Size(120, 120)
        Me.chkBtnOcupados.TabIndex = 24
        Me.chkBtnOcupados.Text = "12"
        '
        'pnlOrdenacao
        '
        Me.pnlOrdenacao.BackColor = System.Drawing.Color.White
        Me.pnlOrdenacao.BackgroundImage = My.Resources.Resources.fundoTextBase202
        Me.pnlOrdenacao.Controls.Add(Me.cboMapaOrdenacao)
        Me.pnlOrdenacao.Location = New System.Drawing.Point(200, 7)
        Me.pnlOrdenacao.Name = "pnlOrdenacao"
        Me.pnlOrdenacao.Size = New System.Drawing.Size(260, 50)
        Me.pnlOrdenacao.TabIndex = 20
        '
        'cboMapaOrdenacao
        '
        Me.cboMapaOrdenacao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMapaOrdenacao.Location = New System.Drawing.Point(4, 4)
        Me.cboMapaOrdenacao.MaximumSize = New System.Drawing.Size(0, 40)
        Me.cboMapaOrdenacao.MinimumSize = New System.Drawing.Size(100, 40)
        Me.cboMapaOrdenacao.Name = "cboMapaOrdenacao"
        Me.cboMapaOrdenacao.Properties.AllowFocused = False
        Me.cboMapaOrdenacao.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cboMapaOrdenacao.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMapaOrdenacao.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.cboMapaOrdenacao.Properties.Appearance.Options.UseBackColor = True
        Me.cboMapaOrdenacao.Properties.Appearance.Options.UseFont = True
        Me.cboMapaOrdenacao.Properties.Appearance.Options.UseForeColor = True
        Me.cboMapaOrdenacao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        SerializableAppearanceObject1.BackColor = System.Drawing.Color.White
        SerializableAppearanceObject1.Options.UseBackColor = True
        SerializableAppearanceObject2.BackColor = System.Drawing.Color.White
        SerializableAppearanceObject2.Options.UseBackColor = True
        SerializableAppearanceObject3.BackColor = System.Drawing.Color.White
        SerializableAppearanceObject3.Options.UseBackColor = True
        Me.cboMapaOrdenacao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.cboMapaOrdenacao.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboMapaOrdenacao.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.cboMapaOrdenacao.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cboMapaOrdenacao.Properties.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.cboMapaOrdenacao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboMapaOrdenacao.Size = New System.Drawing.Size(252, 40)
        Me.cboMapaOrdenacao.TabIndex = 6
        '
        'chkBtnOcultarGrid
        '
        Me.chkBtnOcultarGrid.AllowFocus = False
        Me.chkBtnOcultarGrid.Appearance.BackColor = System.Drawing.Color.White
        Me.chkBtnOcultarGrid.Appearance.Options.UseBackColor = True
        Me.chkBtnOcultarGrid.AppearanceHovered.BackColor = System.Drawing.Color.White
        Me.chkBtnOcultarGrid.AppearanceHovered.Options.UseBackColor = True
        Me.chkBtnOcultarGrid.AppearancePressed.BackColor = System.Drawing.Color.White
        Me.chkBtnOcultarGrid.AppearancePressed.Options.UseBackColor = True
        Me.chkBtnOcultarGrid.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.chkBtnOcultarGrid.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkBtnOcultarGrid.ImageOptions.Image = My.Resources.Resources.OcultarMapaCinzaPadrao40x40
        Me.chkBtnOcultarGrid.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.chkBtnOcultarGrid.Location = New System.Drawing.Point(892, 9)
        Me.chkBtnOcultarGrid.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.chkBtnOcultarGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkBtnOcultarGrid.Name = "chkBtnOcultarGrid"
        Me.chkBtnOcultarGrid.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.chkBtnOcultarGrid.Size = New System.Drawing.Size(46, 49)
        Me.chkBtnOcultarGrid.TabIndex = 23
        Me.chkBtnOcultarGrid.ToolTip = "Ocultar Destalhes da" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mesa ou Cartão"
        Me.chkBtnOcultarGrid.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.chkBtnOcultarGrid.ToolTipTitle = "Ocultar Grade"
        '
        'btnConfirmar
        '
        Me.btnConfirmar.AppearanceHovered.ForeColor = System.Drawing.Color.Black
        Me.btnConfirmar.AppearanceHovered.Options.UseForeColor = True
        Me.btnConfirmar.AppearancePressed.ForeColor = System.Drawing.Color.Black
        Me.btnConfirmar.AppearancePressed.Options.UseForeColor = True
        Me.btnConfirmar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnConfirmar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfirmar.ImageOptions.Image = My.Resources.Resources.ConfirmaCizaPadrao32x32
        Me.btnConfirmar.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnConfirmar.Location = New System.Drawing.Point(842, 9)
        Me.btnConfirmar.LookAndFeel.SkinName = "McSkin"
        Me.btnConfirmar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnConfirmar.Name = "btnConfirmar"
        Me.btnConfirmar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnConfirmar.Size = New System.Drawing.Size(46, 50)
        Me.btnConfirmar.TabIndex = 11
        '
        'LabelControl2
        '
        Me.LabelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl2.ImageOptions.Image = My.Resources.Resources.barra_invertida_exp
        Me.LabelControl2.Location = New System.Drawing.Point(0, 68)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(1024, 19)
        Me.LabelControl2.TabIndex = 22
        '
        'lblMapaValorGeral
        '
        Me.lblMapaValorGeral.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMapaValorGeral.Appearance.Options.UseFont = True
        Me.lblMapaValorGeral.Appearance.Options.UseTextOptions = True
        Me.lblMapaValorGeral.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblMapaValorGeral.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblMapaValorGeral.Location = New System.Drawing.Point(911, 381)
        Me.lblMapaValorGeral.Name = "lblMapaValorGeral"
        Me.lblMapaValorGeral.Size = New System.Drawing.Size(96, 64)
        Me.lblMapaValorGeral.TabIndex = 19
        '
        'lblStatus
        '
        Me.lblStatus.ImageOptions.Image = My.Resources.Resources.wifiConexao16x16
        Me.lblStatus.Location = New System.Drawing.Point(2, 89)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(20, 20)
        Me.lblStatus.TabIndex = 13
        Me.lblStatus.Text = " "
        '
        'btnFechar
        '
        Me.btnFechar.AppearanceHovered.ForeColor = System.Drawing.Color.Black
        Me.btnFechar.AppearanceHovered.Options.UseForeColor = True
        Me.btnFechar.AppearancePressed.ForeColor = System.Drawing.Color.Black
        Me.btnFechar.AppearancePressed.Options.UseForeColor = True
        Me.btnFechar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFechar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFechar.ImageOptions.Image = My.Resources.Resources.FecharRedondoPadrao32x32
        Me.btnFechar.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnFechar.Location = New System.Drawing.Point(942, 9)
        Me.btnFechar.LookAndFeel.SkinName = "McSkin"
        Me.btnFechar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnFechar.Size = New System.Drawing.Size(80, 50)
        Me.btnFechar.TabIndex = 12
        '
        'lblMapaTotalGeral
        '
        Me.lblMapaTotalGeral.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMapaTotalGeral.Appearance.Options.UseFont = True
        Me.lblMapaTotalGeral.Appearance.Options.UseTextOptions = True
        Me.lblMapaTotalGeral.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblMapaTotalGeral.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblMapaTotalGeral.Location = New System.Drawing.Point(841, 383)
        Me.lblMapaTotalGeral.Name = "lblMapaTotalGeral"
        Me.lblMapaTotalGeral.Size = New System.Drawing.Size(66, 62)
        Me.lblMapaTotalGeral.TabIndex = 9
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(0, 451)
        Me.grdControlProdutos.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.grdControlProdutos.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdControlProdutos.MainView = Me.grdViewProdutos
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(1024, 317)
        Me.grdControlProdutos.TabIndex = 5
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutos})
        '
        'grdViewProdutos
        '
        Me.grdViewProdutos.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.grdViewProdutos.Appearance.FilterPanel.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutos.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.grdViewProdutos.Appearance.FilterPanel.Options.UseBackColor = True
        Me.grdViewProdutos.Appearance.FilterPanel.Options.UseFont = True
        Me.grdViewProdutos.Appearance.FilterPanel.Options.UseForeColor = True
        Me.grdViewProdutos.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.grdViewProdutos.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.grdViewProdutos.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewProdutos.Appearance.FocusedRow.Options.UseForeColor = True
        Me.grdViewProdutos.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.grdViewProdutos.Appearance.FooterPanel.BorderColor = System.Drawing.Color.Transparent
        Me.grdViewProdutos.Appearance.FooterPanel.Options.UseBackColor = True
        Me.grdViewProdutos.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.grdViewProdutos.Appearance.GroupRow.Options.UseTextOptions = True
        Me.grdViewProdutos.Appearance.GroupRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.grdViewProdutos.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.grdViewProdutos.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.Transparent
        Me.grdViewProdutos.Appearance.HeaderPanel.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutos.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.White
        Me.grdViewProdutos.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.grdViewProdutos.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.grdViewProdutos.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewProdutos.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdViewProdutos.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.grdViewProdutos.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdViewProdutos.Appearance.Row.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutos.Appearance.Row.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.grdViewProdutos.Appearance.Row.Options.UseFont = True
        Me.grdViewProdutos.Appearance.Row.Options.UseForeColor = True
        Me.grdViewProdutos.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.grdViewProdutos.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.grdViewProdutos.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewProdutos.Appearance.SelectedRow.Options.UseForeColor = True
        Me.grdViewProdutos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewProdutos.ColumnPanelRowHeight = 35
        Me.grdViewProdutos.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.grdViewProdutos.FooterPanelHeight = 35
        Me.grdViewProdutos.GridControl = Me.grdControlProdutos
        Me.grdViewProdutos.Name = "grdViewProdutos"
        Me.grdViewProdutos.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.grdViewProdutos.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewProdutos.OptionsView.ShowGroupPanel = False
        Me.grdViewProdutos.OptionsView.ShowGroupPanelColumnsAsSingleRow = True
        Me.grdViewProdutos.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewProdutos.OptionsView.ShowIndicator = False
        Me.grdViewProdutos.OptionsView.ShowPreviewRowLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewProdutos.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewProdutos.PaintStyleName = "Web"
        Me.grdViewProdutos.RowHeight = 35
        '
        'grdControlMapa
        '
        Me.grdControlMapa.Location = New System.Drawing.Point(0, 111)
        Me.grdControlMapa.MainView = Me.tvMapa
        Me.grdControlMapa.Name = "grdControlMapa"
        Me.grdControlMapa.Size = New System.Drawing.Size(1024, 216)
        Me.grdControlMapa.TabIndex = 4
        Me.grdControlMapa.ToolTipController = Me.tpMapa
        Me.grdControlMapa.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvMapa})
        '
        'tvMapa
        '
        Me.tvMapa.Appearance.EmptySpace.BackColor = System.Drawing.Color.White
        Me.tvMapa.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tvMapa.Appearance.ItemNormal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tvMapa.Appearance.ItemNormal.BorderColor = System.Drawing.Color.Transparent
        Me.tvMapa.Appearance.ItemNormal.Options.UseBackColor = True
        Me.tvMapa.Appearance.ItemNormal.Options.UseBorderColor = True
        Me.tvMapa.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.mesa, Me.total, Me.servico, Me.total_com_servico, Me.tempo, Me.totalMinutos, Me.fechada, Me.bloqueio, Me.numeroPedido, Me.AgrupadoColumn, Me.ocupada})
        Me.tvMapa.ContextButtonOptions.ItemCursor = System.Windows.Forms.Cursors.Hand
        Me.tvMapa.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.tvMapa.GridControl = Me.grdControlMapa
        Me.tvMapa.Name = "tvMapa"
        Me.tvMapa.OptionsTiles.IndentBetweenGroups = 40
        Me.tvMapa.OptionsTiles.IndentBetweenItems = 10
        Me.tvMapa.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(7)
        Me.tvMapa.OptionsTiles.ItemSize = New System.Drawing.Size(200, 95)
        Me.tvMapa.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvMapa.OptionsTiles.Padding = New System.Windows.Forms.Padding(4)
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.mesa
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.Text = "mesa"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Column = Me.total_com_servico
        TileViewItemElement2.Text = "total_com_servico"
        TileViewItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement3.Appearance.Normal.Options.UseFont = True
        TileViewItemElement3.Column = Me.tempo
        TileViewItemElement3.Text = "tempo"
        TileViewItemElement4.Column = Me.fechada
        TileViewItemElement4.ImageOptions.Image = My.Resources.Resources.mapa_mesa_aberta
        TileViewItemElement4.ImageOptions.ImageLocation = New System.Drawing.Point(0, 7)
        TileViewItemElement4.Text = "fechada"
        TileViewItemElement4.TextVisible = False
        TileViewItemElement5.Column = Me.bloqueio
        TileViewItemElement5.Text = "bloqueio"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileViewItemElement5.TextVisible = False
        TileViewItemElement6.Column = Me.numeroPedido
        TileViewItemElement6.Text = "numeroPedido"
        TileViewItemElement6.TextVisible = False
        TileViewItemElement7.Column = Me.AgrupadoColumn
        TileViewItemElement7.Text = "AgrupadoColumn"
        TileViewItemElement7.TextVisible = False
        TileViewItemElement8.Column = Me.ocupada
        TileViewItemElement8.Text = "ocupada"
        TileViewItemElement8.TextVisible = False
        Me.tvMapa.TileTemplate.Add(TileViewItemElement1)
        Me.tvMapa.TileTemplate.Add(TileViewItemElement2)
        Me.tvMapa.TileTemplate.Add(TileViewItemElement3)
        Me.tvMapa.TileTemplate.Add(TileViewItemElement4)
        Me.tvMapa.TileTemplate.Add(TileViewItemElement5)
        Me.tvMapa.TileTemplate.Add(TileViewItemElement6)
        Me.tvMapa.TileTemplate.Add(TileViewItemElement7)
        Me.tvMapa.TileTemplate.Add(TileViewItemElement8)
        '
        'total
        '
        Me.total.DisplayFormat.FormatString = "{0:c2}"
        Me.total.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.total.FieldName = "total"
        Me.total.Name = "total"
        Me.total.Visible = True
        Me.total.VisibleIndex = 1
        '
        'servico
        '
        Me.servico.DisplayFormat.FormatString = "{0:c2}"
        Me.servico.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.servico.FieldName = "servico"
        Me.servico.Name = "servico"
        Me.servico.Visible = True
        Me.servico.VisibleIndex = 2
        '
        'tpMapa
        '
        Me.tpMapa.ToolTipType = DevExpress.Utils.ToolTipType.SuperTip
        '
        'btnMaximizar
        '
        Me.btnMaximizar.AppearanceHovered.ForeColor = System.Drawing.Color.Black
        Me.btnMaximizar.AppearanceHovered.Options.UseForeColor = True
        Me.btnMaximizar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnMaximizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMaximizar.ImageOptions.Image = My.Resources.Resources.MaximizarPadrao32x32
        Me.btnMaximizar.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnMaximizar.Location = New System.Drawing.Point(792, 9)
        Me.btnMaximizar.LookAndFeel.SkinName = "McSkin"
        Me.btnMaximizar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnMaximizar.Name = "btnMaximizar"
        Me.btnMaximizar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnMaximizar.Size = New System.Drawing.Size(46, 46)
        Me.btnMaximizar.TabIndex = 14
        '
        'chkBtnMapaMesaBloqueadas
        '
        Me.chkBtnMapaMesaBloqueadas.AllowFocus = False
        Me.chkBtnMapaMesaBloqueadas.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.chkBtnMapaMesaBloqueadas.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBtnMapaMesaBloqueadas.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.chkBtnMapaMesaBloqueadas.Appearance.Options.UseBackColor = True
        Me.chkBtnMapaMesaBloqueadas.Appearance.Options.UseFont = True
        Me.chkBtnMapaMesaBloqueadas.Appearance.Options.UseForeColor = True
        Me.chkBtnMapaMesaBloqueadas.AppearancePressed.BorderColor = System.Drawing.Color.Transparent
        Me.chkBtnMapaMesaBloqueadas.AppearancePressed.Image = My.Resources.Resources.btn_status_bloqueada_ativo_exportado
        Me.chkBtnMapaMesaBloqueadas.AppearancePressed.Options.UseBorderColor = True
        Me.chkBtnMapaMesaBloqueadas.AppearancePressed.Options.UseImage = True
        Me.chkBtnMapaMesaBloqueadas.BackgroundImage = My.Resources.Resources.btn_status_bloqueada_exportado
        Me.chkBtnMapaMesaBloqueadas.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.chkBtnMapaMesaBloqueadas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkBtnMapaMesaBloqueadas.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.chkBtnMapaMesaBloqueadas.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.chkBtnMapaMesaBloqueadas.Location = New System.Drawing.Point(362, 329)
        Me.chkBtnMapaMesaBloqueadas.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.chkBtnMapaMesaBloqueadas.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkBtnMapaMesaBloqueadas.MaximumSize = New System.Drawing.Size(120, 120)
        Me.chkBtnMapaMesaBloqueadas.MinimumSize = New System.Drawing.Size(120, 120)
        Me.chkBtnMapaMesaBloqueadas.Name = "chkBtnMapaMesaBloqueadas"
        Me.chkBtnMapaMesaBloqueadas.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.chkBtnMapaMesaBloqueadas.Size = New System.Drawing.Size(120, 120)
        Me.chkBtnMapaMesaBloqueadas.TabIndex = 18
        Me.chkBtnMapaMesaBloqueadas.Text = "12"
        '
        'chkBtnMapaMesaAgrupada
        '
        Me.chkBtnMapaMesaAgrupada.AllowFocus = False
        Me.chkBtnMapaMesaAgrupada.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.chkBtnMapaMesaAgrupada.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBtnMapaMesaAgrupada.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.chkBtnMapaMesaAgrupada.Appearance.Options.UseBackColor = True
        Me.chkBtnMapaMesaAgrupada.Appearance.Options.UseFont = True
        Me.chkBtnMapaMesaAgrupada.Appearance.Options.UseForeColor = True
        Me.chkBtnMapaMesaAgrupada.AppearancePressed.BackColor = System.Drawing.Color.Transparent
        Me.chkBtnMapaMesaAgrupada.AppearancePressed.BorderColor = System.Drawing.Color.Transparent
        Me.chkBtnMapaMesaAgrupada.AppearancePressed.Image = My.Resources.Resources.btn_status_agrupada_ativo_exportado
        Me.chkBtnMapaMesaAgrupada.AppearancePressed.Options.UseBackColor = True
        Me.chkBtnMapaMesaAgrupada.AppearancePressed.Options.UseBorderColor = True
        Me.chkBtnMapaMesaAgrupada.AppearancePressed.Options.UseImage = True
        Me.chkBtnMapaMesaAgrupada.BackgroundImage = My.Resources.Resources.btn_status_agrupada_exportado
        Me.chkBtnMapaMesaAgrupada.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.chkBtnMapaMesaAgrupada.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkBtnMapaMesaAgrupada.Location = New System.Drawing.Point(242, 329)
        Me.chkBtnMapaMesaAgrupada.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.chkBtnMapaMesaAgrupada.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkBtnMapaMesaAgrupada.MaximumSize = New System.Drawing.Size(120, 120)
        Me.chkBtnMapaMesaAgrupada.MinimumSize = New System.Drawing.Size(120, 120)
        Me.chkBtnMapaMesaAgrupada.Name = "chkBtnMapaMesaAgrupada"
        Me.chkBtnMapaMesaAgrupada.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.chkBtnMapaMesaAgrupada.Size = New System.Drawing.Size(120, 120)
        Me.chkBtnMapaMesaAgrupada.TabIndex = 17
        Me.chkBtnMapaMesaAgrupada.Text = "0"
        '
        'chkBtnMapaMesaFechada
        '
        Me.chkBtnMapaMesaFechada.AllowFocus = False
        Me.chkBtnMapaMesaFechada.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.chkBtnMapaMesaFechada.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBtnMapaMesaFechada.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.chkBtnMapaMesaFechada.Appearance.Options.UseBackColor = True
        Me.chkBtnMapaMesaFechada.Appearance.Options.UseFont = True
        Me.chkBtnMapaMesaFechada.Appearance.Options.UseForeColor = True
        Me.chkBtnMapaMesaFechada.AppearancePressed.BackColor = System.Drawing.Color.Transparent
        Me.chkBtnMapaMesaFechada.AppearancePressed.BorderColor = System.Drawing.Color.Transparent
        Me.chkBtnMapaMesaFechada.AppearancePressed.Image = My.Resources.Resources.btn_status_fechadas_ativo_exportado
        Me.chkBtnMapaMesaFechada.AppearancePressed.Options.UseBackColor = True
        Me.chkBtnMapaMesaFechada.AppearancePressed.Options.UseBorderColor = True
        Me.chkBtnMapaMesaFechada.AppearancePressed.Options.UseImage = True
        Me.chkBtnMapaMesaFechada.BackgroundImage = My.Resources.Resources.btn_status_em_fechada_exportado
        Me.chkBtnMapaMesaFechada.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.chkBtnMapaMesaFechada.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkBtnMapaMesaFechada.Location = New System.Drawing.Point(122, 329)
        Me.chkBtnMapaMesaFechada.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.chkBtnMapaMesaFechada.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkBtnMapaMesaFechada.MaximumSize = New System.Drawing.Size(120, 120)
        Me.chkBtnMapaMesaFechada.MinimumSize = New System.Drawing.Size(120, 120)
        Me.chkBtnMapaMesaFechada.Name = "chkBtnMapaMesaFechada"
        Me.chkBtnMapaMesaFechada.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.chkBtnMapaMesaFechada.Size = New System.Drawing.Size(120, 120)
        Me.chkBtnMapaMesaFechada.TabIndex = 16
        Me.chkBtnMapaMesaFechada.Text = "12"
        '
        'chkBtnMapaMesaAberta
        '
        Me.chkBtnMapaMesaAberta.AllowFocus = False
        Me.chkBtnMapaMesaAberta.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.chkBtnMapaMesaAberta.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.chkBtnMapaMesaAberta.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBtnMapaMesaAberta.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.chkBtnMapaMesaAberta.Appearance.Options.UseBackColor = True
        Me.chkBtnMapaMesaAberta.Appearance.Options.UseBorderColor = True
        Me.chkBtnMapaMesaAberta.Appearance.Options.UseFont = True
        Me.chkBtnMapaMesaAberta.Appearance.Options.UseForeColor = True
        Me.chkBtnMapaMesaAberta.Appearance.Options.UseTextOptions = True
        Me.chkBtnMapaMesaAberta.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkBtnMapaMesaAberta.AppearanceHovered.BorderColor = System.Drawing.Color.Transparent
        Me.chkBtnMapaMesaAberta.AppearanceHovered.Options.UseBorderColor = True
        Me.chkBtnMapaMesaAberta.AppearancePressed.BackColor = System.Drawing.Color.Transparent
        Me.chkBtnMapaMesaAberta.AppearancePressed.BorderColor = System.Drawing.Color.Transparent
        Me.chkBtnMapaMesaAberta.AppearancePressed.Image = My.Resources.Resources.btn_status_abertas_ativo_exportado
        Me.chkBtnMapaMesaAberta.AppearancePressed.Options.UseBackColor = True
        Me.chkBtnMapaMesaAberta.AppearancePressed.Options.UseBorderColor = True
        Me.chkBtnMapaMesaAberta.AppearancePressed.Options.UseImage = True
        Me.chkBtnMapaMesaAberta.BackgroundImage = My.Resources.Resources.btn_status_abertas_exportado
        Me.chkBtnMapaMesaAberta.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.chkBtnMapaMesaAberta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkBtnMapaMesaAberta.Location = New System.Drawing.Point(2, 329)
        Me.chkBtnMapaMesaAberta.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.chkBtnMapaMesaAberta.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkBtnMapaMesaAberta.MaximumSize = New System.Drawing.Size(120, 120)
        Me.chkBtnMapaMesaAberta.MinimumSize = New System.Drawing.Size(120, 120)
        Me.chkBtnMapaMesaAberta.Name = "chkBtnMapaMesaAberta"
        Me.chkBtnMapaMesaAberta.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.chkBtnMapaMesaAberta.Size = New System.Drawing.Size(120, 120)
        Me.chkBtnMapaMesaAberta.TabIndex = 15
        Me.chkBtnMapaMesaAberta.Text = "12"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl1.Location = New System.Drawing.Point(15, 7)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(155, 50)
        Me.LabelControl1.TabIndex = 21
        Me.LabelControl1.Text = "Mapa"
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciMapa, Me.lciTotalGeral, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.lciValorGeral, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem4, Me.lciStatus, Me.lciProdutos, Me.lciBarra, Me.EmptySpaceItem5, Me.lciTitulo, Me.lciOpcaoFiltro, Me.lciAumentarMapaSalao, Me.lciBtnConfirmar, Me.lciBtnFechar, Me.lciChkBtnOcultarGrid, Me.EmptySpaceItem3, Me.EmptySpaceItem6, Me.lciChkBtnMapaOcupada})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgBase.Size = New System.Drawing.Size(1024, 768)
        Me.lcgBase.TextVisible = False
        '
        'lciMapa
        '
        Me.lciMapa.Control = Me.grdControlMapa
        Me.lciMapa.Location = New System.Drawing.Point(0, 111)
        Me.lciMapa.MinSize = New System.Drawing.Size(100, 20)
        Me.lciMapa.Name = "lciMapa"
        Me.lciMapa.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciMapa.Size = New System.Drawing.Size(1024, 216)
        Me.lciMapa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMapa.TextSize = New System.Drawing.Size(0, 0)
        Me.lciMapa.TextVisible = False
        '
        'lciTotalGeral
        '
        Me.lciTotalGeral.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTotalGeral.AppearanceItemCaption.Options.UseFont = True
        Me.lciTotalGeral.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lciTotalGeral.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lciTotalGeral.Control = Me.lblMapaTotalGeral
        Me.lciTotalGeral.Location = New System.Drawing.Point(839, 327)
        Me.lciTotalGeral.MaxSize = New System.Drawing.Size(70, 120)
        Me.lciTotalGeral.MinSize = New System.Drawing.Size(70, 120)
        Me.lciTotalGeral.Name = "lciTotalGeral"
        Me.lciTotalGeral.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 36, 2)
        Me.lciTotalGeral.Size = New System.Drawing.Size(70, 124)
        Me.lciTotalGeral.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTotalGeral.Text = "Geral"
        Me.lciTotalGeral.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciTotalGeral.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTotalGeral.TextSize = New System.Drawing.Size(30, 15)
        Me.lciTotalGeral.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkBtnMapaMesaAberta
        Me.LayoutControlItem1.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem1.FillControlToClientArea = False
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 327)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(120, 120)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(120, 120)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(120, 124)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkBtnMapaMesaFechada
        Me.LayoutControlItem2.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem2.FillControlToClientArea = False
        Me.LayoutControlItem2.Location = New System.Drawing.Point(120, 327)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(120, 120)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(120, 120)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(120, 124)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.chkBtnMapaMesaAgrupada
        Me.LayoutControlItem3.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem3.FillControlToClientArea = False
        Me.LayoutControlItem3.Location = New System.Drawing.Point(240, 327)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(120, 120)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(120, 120)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(120, 124)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkBtnMapaMesaBloqueadas
        Me.LayoutControlItem4.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem4.FillControlToClientArea = False
        Me.LayoutControlItem4.Location = New System.Drawing.Point(360, 327)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(120, 120)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(120, 120)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(120, 124)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'lciValorGeral
        '
        Me.lciValorGeral.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciValorGeral.AppearanceItemCaption.Options.UseFont = True
        Me.lciValorGeral.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lciValorGeral.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lciValorGeral.Control = Me.lblMapaValorGeral
        Me.lciValorGeral.Location = New System.Drawing.Point(909, 327)
        Me.lciValorGeral.MaxSize = New System.Drawing.Size(120, 120)
        Me.lciValorGeral.MinSize = New System.Drawing.Size(100, 120)
        Me.lciValorGeral.Name = "lciValorGeral"
        Me.lciValorGeral.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 36, 2)
        Me.lciValorGeral.Size = New System.Drawing.Size(100, 124)
        Me.lciValorGeral.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciValorGeral.Text = "Valor Total"
        Me.lciValorGeral.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciValorGeral.TextSize = New System.Drawing.Size(61, 15)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(604, 327)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(235, 124)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(1009, 327)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(15, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(15, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(15, 124)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 7)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(104, 7)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(1024, 7)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciStatus
        '
        Me.lciStatus.Control = Me.lblStatus
        Me.lciStatus.Location = New System.Drawing.Point(0, 87)
        Me.lciStatus.MaxSize = New System.Drawing.Size(24, 24)
        Me.lciStatus.MinSize = New System.Drawing.Size(24, 24)
        Me.lciStatus.Name = "lciStatus"
        Me.lciStatus.Size = New System.Drawing.Size(1024, 24)
        Me.lciStatus.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciStatus.TextSize = New System.Drawing.Size(0, 0)
        Me.lciStatus.TextVisible = False
        Me.lciStatus.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciProdutos
        '
        Me.lciProdutos.Control = Me.grdControlProdutos
        Me.lciProdutos.Location = New System.Drawing.Point(0, 451)
        Me.lciProdutos.MinSize = New System.Drawing.Size(104, 24)
        Me.lciProdutos.Name = "lciProdutos"
        Me.lciProdutos.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciProdutos.Size = New System.Drawing.Size(1024, 317)
        Me.lciProdutos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciProdutos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciProdutos.TextVisible = False
        Me.lciProdutos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciBarra
        '
        Me.lciBarra.Control = Me.LabelControl2
        Me.lciBarra.Location = New System.Drawing.Point(0, 68)
        Me.lciBarra.MaxSize = New System.Drawing.Size(0, 19)
        Me.lciBarra.MinSize = New System.Drawing.Size(70, 19)
        Me.lciBarra.Name = "lciBarra"
        Me.lciBarra.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBarra.Size = New System.Drawing.Size(1024, 19)
        Me.lciBarra.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBarra.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBarra.TextVisible = False
        Me.lciBarra.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 61)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 7)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(104, 7)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(1024, 7)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciTitulo
        '
        Me.lciTitulo.Control = Me.LabelControl1
        Me.lciTitulo.ImageOptions.Image = My.Resources.Resources.barra_titulo_exp
        Me.lciTitulo.Location = New System.Drawing.Point(0, 7)
        Me.lciTitulo.MaxSize = New System.Drawing.Size(170, 50)
        Me.lciTitulo.MinSize = New System.Drawing.Size(170, 50)
        Me.lciTitulo.Name = "lciTitulo"
        Me.lciTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciTitulo.Size = New System.Drawing.Size(170, 54)
        Me.lciTitulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTitulo.Text = " "
        Me.lciTitulo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciTitulo.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciTitulo.TextSize = New System.Drawing.Size(10, 13)
        Me.lciTitulo.TextToControlDistance = 5
        Me.lciTitulo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciOpcaoFiltro
        '
        Me.lciOpcaoFiltro.Control = Me.pnlOrdenacao
        Me.lciOpcaoFiltro.Location = New System.Drawing.Point(180, 7)
        Me.lciOpcaoFiltro.MaxSize = New System.Drawing.Size(0, 50)
        Me.lciOpcaoFiltro.MinSize = New System.Drawing.Size(140, 50)
        Me.lciOpcaoFiltro.Name = "lciOpcaoFiltro"
        Me.lciOpcaoFiltro.Padding = New DevExpress.XtraLayout.Utils.Padding(20, 20, 0, 0)
        Me.lciOpcaoFiltro.Size = New System.Drawing.Size(300, 54)
        Me.lciOpcaoFiltro.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOpcaoFiltro.TextSize = New System.Drawing.Size(0, 0)
        Me.lciOpcaoFiltro.TextVisible = False
        '
        'lciAumentarMapaSalao
        '
        Me.lciAumentarMapaSalao.Control = Me.btnMaximizar
        Me.lciAumentarMapaSalao.Location = New System.Drawing.Point(790, 7)
        Me.lciAumentarMapaSalao.MaxSize = New System.Drawing.Size(50, 50)
        Me.lciAumentarMapaSalao.MinSize = New System.Drawing.Size(50, 50)
        Me.lciAumentarMapaSalao.Name = "lciAumentarMapaSalao"
        Me.lciAumentarMapaSalao.Size = New System.Drawing.Size(50, 54)
        Me.lciAumentarMapaSalao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciAumentarMapaSalao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciAumentarMapaSalao.TextVisible = False
        '
        'lciBtnConfirmar
        '
        Me.lciBtnConfirmar.Control = Me.btnConfirmar
        Me.lciBtnConfirmar.Location = New System.Drawing.Point(840, 7)
        Me.lciBtnConfirmar.MaxSize = New System.Drawing.Size(50, 54)
        Me.lciBtnConfirmar.MinSize = New System.Drawing.Size(50, 54)
        Me.lciBtnConfirmar.Name = "lciBtnConfirmar"
        Me.lciBtnConfirmar.Size = New System.Drawing.Size(50, 54)
        Me.lciBtnConfirmar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnConfirmar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnConfirmar.TextVisible = False
        Me.lciBtnConfirmar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.Location = New System.Drawing.Point(940, 7)
        Me.lciBtnFechar.MaxSize = New System.Drawing.Size(84, 54)
        Me.lciBtnFechar.MinSize = New System.Drawing.Size(84, 54)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Size = New System.Drawing.Size(84, 54)
        Me.lciBtnFechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'lciChkBtnOcultarGrid
        '
        Me.lciChkBtnOcultarGrid.Control = Me.chkBtnOcultarGrid
        Me.lciChkBtnOcultarGrid.Location = New System.Drawing.Point(890, 7)
        Me.lciChkBtnOcultarGrid.MaxSize = New System.Drawing.Size(50, 53)
        Me.lciChkBtnOcultarGrid.MinSize = New System.Drawing.Size(50, 53)
        Me.lciChkBtnOcultarGrid.Name = "lciChkBtnOcultarGrid"
        Me.lciChkBtnOcultarGrid.Size = New System.Drawing.Size(50, 54)
        Me.lciChkBtnOcultarGrid.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkBtnOcultarGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkBtnOcultarGrid.TextVisible = False
        Me.lciChkBtnOcultarGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(480, 7)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(310, 54)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(170, 7)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 54)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciChkBtnMapaOcupada
        '
        Me.lciChkBtnMapaOcupada.Control = Me.chkBtnOcupados
        Me.lciChkBtnMapaOcupada.Location = New System.Drawing.Point(480, 327)
        Me.lciChkBtnMapaOcupada.Name = "lciChkBtnMapaOcupada"
        Me.lciChkBtnMapaOcupada.Size = New System.Drawing.Size(124, 124)
        Me.lciChkBtnMapaOcupada.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkBtnMapaOcupada.TextVisible = False
        Me.lciChkBtnMapaOcupada.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'tmrIniciaThreadSalao
        '
        Me.tmrIniciaThreadSalao.Interval = 10000
        '
        'tmrMonitoraThreadSalao
        '
        Me.tmrMonitoraThreadSalao.Interval = 500
        '
        'frm_mapa_salao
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
        Me.Name = "frm_mapa_salao"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mapa\Salão"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        Me.pnlOrdenacao.ResumeLayout(False)
        CType(Me.cboMapaOrdenacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlMapa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvMapa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMapa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTotalGeral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciValorGeral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBarra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOpcaoFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAumentarMapaSalao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnConfirmar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkBtnOcultarGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkBtnMapaOcupada, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
