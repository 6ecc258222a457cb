<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_observacao_edicao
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
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.columnId = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.columnIdLoja = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.columnOrdem = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.columnObs = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.txtObservacao = New DevExpress.XtraEditors.MemoEdit()
        Me.grdControlObservacao = New DevExpress.XtraGrid.GridControl()
        Me.tlViewObservacao = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.columnExcluido = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.columnNumeroCaixa = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.columnCodigoOperador = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.columnNomeOperador = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.columnCodigoObs = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.columnTitulo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.gwTxtObservacao = New GwTextComLinha()
        Me.lcGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTxtObservacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciObservacaoMemo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseCabecalho = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New GwBotaoMenuFechar()
        Me.lblTitulo = New GwTituloSuperiorBranco()
        Me.lcGrpBaseCabecalho = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTxt = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnNovaObservacao = New GwContoles.GwBotoesRodape()
        Me.btnExcluirObservacao = New GwContoles.GwBotoesRodape()
        Me.btnConfirma = New GwContoles.GwBotoesRodape()
        Me.lcGrpBaseRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnConfirma = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EspacoEsquerdo = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnExcluirObservacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlViewObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciObservacaoMemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseCabecalho.SuspendLayout()
        CType(Me.lcGrpBaseCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcGrpBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnConfirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EspacoEsquerdo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnExcluirObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'columnId
        '
        Me.columnId.Caption = "ID"
        Me.columnId.FieldName = "id"
        Me.columnId.Name = "columnId"
        Me.columnId.Visible = True
        Me.columnId.VisibleIndex = 0
        '
        'columnIdLoja
        '
        Me.columnIdLoja.Caption = "Id Loja"
        Me.columnIdLoja.FieldName = "idloja"
        Me.columnIdLoja.Name = "columnIdLoja"
        Me.columnIdLoja.Visible = True
        Me.columnIdLoja.VisibleIndex = 1
        '
        'columnOrdem
        '
        Me.columnOrdem.Caption = "Ordem"
        Me.columnOrdem.FieldName = "ordem"
        Me.columnOrdem.Name = "columnOrdem"
        Me.columnOrdem.Visible = True
        Me.columnOrdem.VisibleIndex = 9
        '
        'columnObs
        '
        Me.columnObs.Caption = "Observação"
        Me.columnObs.FieldName = "obs"
        Me.columnObs.Name = "columnObs"
        Me.columnObs.Visible = True
        Me.columnObs.VisibleIndex = 2
        '
        'lcBase
        '
        Me.lcBase.Controls.Add(Me.txtObservacao)
        Me.lcBase.Controls.Add(Me.grdControlObservacao)
        Me.lcBase.Controls.Add(Me.gwTxtObservacao)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(847, 228, 650, 400)
        Me.lcBase.Root = Me.lcGrpBase
        Me.lcBase.Size = New System.Drawing.Size(800, 440)
        Me.lcBase.TabIndex = 0
        Me.lcBase.Text = "LayoutControl1"
        '
        'txtObservacao
        '
        Me.txtObservacao.Location = New System.Drawing.Point(15, 353)
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObservacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtObservacao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtObservacao.Size = New System.Drawing.Size(770, 72)
        Me.txtObservacao.StyleController = Me.lcBase
        Me.txtObservacao.TabIndex = 6
        '
        'grdControlObservacao
        '
        Me.grdControlObservacao.Location = New System.Drawing.Point(12, 12)
        Me.grdControlObservacao.MainView = Me.tlViewObservacao
        Me.grdControlObservacao.Name = "grdControlObservacao"
        Me.grdControlObservacao.Size = New System.Drawing.Size(776, 248)
        Me.grdControlObservacao.TabIndex = 5
        Me.grdControlObservacao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tlViewObservacao})
        '
        'tlViewObservacao
        '
        Me.tlViewObservacao.Appearance.EmptySpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tlViewObservacao.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tlViewObservacao.Appearance.ItemFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.tlViewObservacao.Appearance.ItemFocused.ForeColor = System.Drawing.Color.White
        Me.tlViewObservacao.Appearance.ItemFocused.Options.UseBackColor = True
        Me.tlViewObservacao.Appearance.ItemFocused.Options.UseForeColor = True
        Me.tlViewObservacao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tlViewObservacao.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.columnId, Me.columnIdLoja, Me.columnObs, Me.columnExcluido, Me.columnNumeroCaixa, Me.columnCodigoOperador, Me.columnNomeOperador, Me.columnCodigoObs, Me.columnTitulo, Me.columnOrdem})
        Me.tlViewObservacao.FocusBorderColor = System.Drawing.Color.Transparent
        Me.tlViewObservacao.GridControl = Me.grdControlObservacao
        Me.tlViewObservacao.Name = "tlViewObservacao"
        Me.tlViewObservacao.OptionsTiles.IndentBetweenGroups = 0
        Me.tlViewObservacao.OptionsTiles.IndentBetweenItems = 5
        Me.tlViewObservacao.OptionsTiles.ItemBorderVisibility = DevExpress.XtraEditors.TileItemBorderVisibility.Always
        Me.tlViewObservacao.OptionsTiles.ItemSize = New System.Drawing.Size(200, 100)
        Me.tlViewObservacao.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tlViewObservacao.OptionsTiles.Padding = New System.Windows.Forms.Padding(4)
        Me.tlViewObservacao.OptionsTiles.RowCount = 0
        Me.tlViewObservacao.TileRows.Add(TableRowDefinition1)
        TileViewItemElement1.Column = Me.columnId
        TileViewItemElement1.Text = "columnId"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement1.TextVisible = False
        TileViewItemElement2.Column = Me.columnIdLoja
        TileViewItemElement2.Text = "columnIdLoja"
        TileViewItemElement2.TextVisible = False
        TileViewItemElement3.Column = Me.columnOrdem
        TileViewItemElement3.Text = "columnOrdem"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileViewItemElement3.TextVisible = False
        TileViewItemElement4.Column = Me.columnObs
        TileViewItemElement4.Text = "columnObs"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        Me.tlViewObservacao.TileTemplate.Add(TileViewItemElement1)
        Me.tlViewObservacao.TileTemplate.Add(TileViewItemElement2)
        Me.tlViewObservacao.TileTemplate.Add(TileViewItemElement3)
        Me.tlViewObservacao.TileTemplate.Add(TileViewItemElement4)
        '
        'columnExcluido
        '
        Me.columnExcluido.Caption = "Excluido"
        Me.columnExcluido.FieldName = "excluido"
        Me.columnExcluido.Name = "columnExcluido"
        Me.columnExcluido.Visible = True
        Me.columnExcluido.VisibleIndex = 3
        '
        'columnNumeroCaixa
        '
        Me.columnNumeroCaixa.Caption = "Caixa"
        Me.columnNumeroCaixa.FieldName = "numero_caixa"
        Me.columnNumeroCaixa.Name = "columnNumeroCaixa"
        Me.columnNumeroCaixa.Visible = True
        Me.columnNumeroCaixa.VisibleIndex = 4
        '
        'columnCodigoOperador
        '
        Me.columnCodigoOperador.Caption = "Código Operador"
        Me.columnCodigoOperador.FieldName = "codigo_operador"
        Me.columnCodigoOperador.Name = "columnCodigoOperador"
        Me.columnCodigoOperador.Visible = True
        Me.columnCodigoOperador.VisibleIndex = 5
        '
        'columnNomeOperador
        '
        Me.columnNomeOperador.Caption = "Nome Operador"
        Me.columnNomeOperador.FieldName = "nome_operador"
        Me.columnNomeOperador.Name = "columnNomeOperador"
        Me.columnNomeOperador.Visible = True
        Me.columnNomeOperador.VisibleIndex = 6
        '
        'columnCodigoObs
        '
        Me.columnCodigoObs.Caption = "Código Observação"
        Me.columnCodigoObs.FieldName = "codigo"
        Me.columnCodigoObs.Name = "columnCodigoObs"
        Me.columnCodigoObs.Visible = True
        Me.columnCodigoObs.VisibleIndex = 7
        '
        'columnTitulo
        '
        Me.columnTitulo.Caption = "Título"
        Me.columnTitulo.FieldName = "titulo"
        Me.columnTitulo.Name = "columnTitulo"
        Me.columnTitulo.Visible = True
        Me.columnTitulo.VisibleIndex = 8
        '
        'gwTxtObservacao
        '
        Me.gwTxtObservacao.BackColor = System.Drawing.Color.White
        Me.gwTxtObservacao.Location = New System.Drawing.Point(12, 280)
        Me.gwTxtObservacao.Margin = New System.Windows.Forms.Padding(0)
        Me.gwTxtObservacao.MaximumSize = New System.Drawing.Size(0, 50)
        Me.gwTxtObservacao.MinimumSize = New System.Drawing.Size(50, 50)
        Me.gwTxtObservacao.Name = "gwTxtObservacao"
        Me.gwTxtObservacao.Size = New System.Drawing.Size(776, 50)
        Me.gwTxtObservacao.TabIndex = 4
        '
        'lcGrpBase
        '
        Me.lcGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBase.GroupBordersVisible = False
        Me.lcGrpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTxtObservacao, Me.LayoutControlItem1, Me.lciObservacaoMemo})
        Me.lcGrpBase.Name = "Root"
        Me.lcGrpBase.Size = New System.Drawing.Size(800, 440)
        Me.lcGrpBase.TextVisible = False
        '
        'lciTxtObservacao
        '
        Me.lciTxtObservacao.Control = Me.gwTxtObservacao
        Me.lciTxtObservacao.Location = New System.Drawing.Point(0, 252)
        Me.lciTxtObservacao.Name = "lciTxtObservacao"
        Me.lciTxtObservacao.Size = New System.Drawing.Size(780, 70)
        Me.lciTxtObservacao.Text = "Observação"
        Me.lciTxtObservacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtObservacao.TextSize = New System.Drawing.Size(58, 13)
        Me.lciTxtObservacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlObservacao
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(780, 252)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'lciObservacaoMemo
        '
        Me.lciObservacaoMemo.Control = Me.txtObservacao
        Me.lciObservacaoMemo.CustomizationFormText = "Observação"
        Me.lciObservacaoMemo.Location = New System.Drawing.Point(0, 322)
        Me.lciObservacaoMemo.Name = "lciObservacaoMemo"
        Me.lciObservacaoMemo.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.lciObservacaoMemo.Size = New System.Drawing.Size(780, 98)
        Me.lciObservacaoMemo.Text = "Observação"
        Me.lciObservacaoMemo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciObservacaoMemo.TextSize = New System.Drawing.Size(58, 13)
        '
        'lcBaseCabecalho
        '
        Me.lcBaseCabecalho.AllowCustomization = False
        Me.lcBaseCabecalho.Controls.Add(Me.btnFechar)
        Me.lcBaseCabecalho.Controls.Add(Me.lblTitulo)
        Me.lcBaseCabecalho.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseCabecalho.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseCabecalho.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.Name = "lcBaseCabecalho"
        Me.lcBaseCabecalho.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseCabecalho.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseCabecalho.Root = Me.lcGrpBaseCabecalho
        Me.lcBaseCabecalho.Size = New System.Drawing.Size(800, 80)
        Me.lcBaseCabecalho.TabIndex = 1
        Me.lcBaseCabecalho.Text = "LayoutControl1"
        '
        'btnFechar
        '
        Me.btnFechar.Location = New System.Drawing.Point(730, 0)
        Me.btnFechar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFechar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnFechar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(70, 80)
        Me.btnFechar.TabIndex = 5
        '
        'lblTitulo
        '
        Me.lblTitulo.BackColor = System.Drawing.Color.White
        Me.lblTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(730, 80)
        Me.lblTitulo.TabIndex = 4
        Me.lblTitulo.Tag = "  Título"
        '
        'lcGrpBaseCabecalho
        '
        Me.lcGrpBaseCabecalho.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseCabecalho.GroupBordersVisible = False
        Me.lcGrpBaseCabecalho.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTxt, Me.lciBtnFechar})
        Me.lcGrpBaseCabecalho.Name = "lcGrpBaseCabecalho"
        Me.lcGrpBaseCabecalho.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcGrpBaseCabecalho.Size = New System.Drawing.Size(800, 80)
        Me.lcGrpBaseCabecalho.TextVisible = False
        '
        'lciTxt
        '
        Me.lciTxt.Control = Me.lblTitulo
        Me.lciTxt.Location = New System.Drawing.Point(0, 0)
        Me.lciTxt.Name = "lciTxt"
        Me.lciTxt.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciTxt.Size = New System.Drawing.Size(730, 80)
        Me.lciTxt.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTxt.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.Location = New System.Drawing.Point(730, 0)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.Controls.Add(Me.btnNovaObservacao)
        Me.lcBaseRodape.Controls.Add(Me.btnExcluirObservacao)
        Me.lcBaseRodape.Controls.Add(Me.btnConfirma)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 520)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcGrpBaseRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(800, 80)
        Me.lcBaseRodape.TabIndex = 2
        Me.lcBaseRodape.Text = "LayoutControl1"
        '
        'btnNovaObservacao
        '
        Me.btnNovaObservacao.AllowFocus = False
        Me.btnNovaObservacao.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnNovaObservacao.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnNovaObservacao.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnNovaObservacao.Appearance.Options.UseBackColor = True
        Me.btnNovaObservacao.Appearance.Options.UseFont = True
        Me.btnNovaObservacao.Appearance.Options.UseForeColor = True
        Me.btnNovaObservacao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnNovaObservacao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNovaObservacao.ImageOptions.Image = My.Resources.Resources.novoPadrao32x32
        Me.btnNovaObservacao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnNovaObservacao.ImageOptions.ImageToTextIndent = 7
        Me.btnNovaObservacao.Location = New System.Drawing.Point(295, 0)
        Me.btnNovaObservacao.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnNovaObservacao.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnNovaObservacao.Name = "btnNovaObservacao"
        Me.btnNovaObservacao.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnNovaObservacao.Size = New System.Drawing.Size(70, 80)
        Me.btnNovaObservacao.TabIndex = 6
        Me.btnNovaObservacao.Text = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        '
        'btnExcluirObservacao
        '
        Me.btnExcluirObservacao.AllowFocus = False
        Me.btnExcluirObservacao.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnExcluirObservacao.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnExcluirObservacao.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnExcluirObservacao.Appearance.Options.UseBackColor = True
        Me.btnExcluirObservacao.Appearance.Options.UseFont = True
        Me.btnExcluirObservacao.Appearance.Options.UseForeColor = True
        Me.btnExcluirObservacao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnExcluirObservacao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExcluirObservacao.ImageOptions.Image = My.Resources.Resources.ExcluirObservacaoTelaTecladoPadrao32x32
        Me.btnExcluirObservacao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnExcluirObservacao.ImageOptions.ImageToTextIndent = 7
        Me.btnExcluirObservacao.Location = New System.Drawing.Point(472, 0)
        Me.btnExcluirObservacao.MaximumSize = New System.Drawing.Size(100, 80)
        Me.btnExcluirObservacao.MinimumSize = New System.Drawing.Size(100, 80)
        Me.btnExcluirObservacao.Name = "btnExcluirObservacao"
        Me.btnExcluirObservacao.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnExcluirObservacao.Size = New System.Drawing.Size(100, 80)
        Me.btnExcluirObservacao.TabIndex = 5
        Me.btnExcluirObservacao.Text = "Excluir Observação" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F8)"
        '
        'btnConfirma
        '
        Me.btnConfirma.AllowFocus = False
        Me.btnConfirma.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnConfirma.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnConfirma.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnConfirma.Appearance.Options.UseBackColor = True
        Me.btnConfirma.Appearance.Options.UseFont = True
        Me.btnConfirma.Appearance.Options.UseForeColor = True
        Me.btnConfirma.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnConfirma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfirma.ImageOptions.Image = My.Resources.Resources.finalizaPadrao32x32
        Me.btnConfirma.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnConfirma.ImageOptions.ImageToTextIndent = 7
        Me.btnConfirma.Location = New System.Drawing.Point(369, 0)
        Me.btnConfirma.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnConfirma.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnConfirma.Name = "btnConfirma"
        Me.btnConfirma.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnConfirma.Size = New System.Drawing.Size(70, 80)
        Me.btnConfirma.TabIndex = 4
        Me.btnConfirma.Text = "Confirma" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        '
        'lcGrpBaseRodape
        '
        Me.lcGrpBaseRodape.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcGrpBaseRodape.AppearanceGroup.Options.UseBackColor = True
        Me.lcGrpBaseRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseRodape.GroupBordersVisible = False
        Me.lcGrpBaseRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnConfirma, Me.EspacoEsquerdo, Me.lciBtnExcluirObservacao, Me.EmptySpaceItem1, Me.LayoutControlItem2})
        Me.lcGrpBaseRodape.Name = "lcGrpBaseRodape"
        Me.lcGrpBaseRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcGrpBaseRodape.Size = New System.Drawing.Size(800, 80)
        Me.lcGrpBaseRodape.TextVisible = False
        '
        'lciBtnConfirma
        '
        Me.lciBtnConfirma.Control = Me.btnConfirma
        Me.lciBtnConfirma.Location = New System.Drawing.Point(369, 0)
        Me.lciBtnConfirma.MaxSize = New System.Drawing.Size(103, 80)
        Me.lciBtnConfirma.MinSize = New System.Drawing.Size(103, 80)
        Me.lciBtnConfirma.Name = "lciBtnConfirma"
        Me.lciBtnConfirma.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnConfirma.Size = New System.Drawing.Size(103, 80)
        Me.lciBtnConfirma.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnConfirma.Tag = "btn"
        Me.lciBtnConfirma.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnConfirma.TextVisible = False
        '
        'EspacoEsquerdo
        '
        Me.EspacoEsquerdo.AllowHotTrack = False
        Me.EspacoEsquerdo.Location = New System.Drawing.Point(0, 0)
        Me.EspacoEsquerdo.MinSize = New System.Drawing.Size(104, 24)
        Me.EspacoEsquerdo.Name = "EspacoEsquerdo"
        Me.EspacoEsquerdo.Size = New System.Drawing.Size(295, 80)
        Me.EspacoEsquerdo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EspacoEsquerdo.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnExcluirObservacao
        '
        Me.lciBtnExcluirObservacao.Control = Me.btnExcluirObservacao
        Me.lciBtnExcluirObservacao.Location = New System.Drawing.Point(472, 0)
        Me.lciBtnExcluirObservacao.MaxSize = New System.Drawing.Size(103, 0)
        Me.lciBtnExcluirObservacao.MinSize = New System.Drawing.Size(103, 80)
        Me.lciBtnExcluirObservacao.Name = "lciBtnExcluirObservacao"
        Me.lciBtnExcluirObservacao.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnExcluirObservacao.Size = New System.Drawing.Size(103, 80)
        Me.lciBtnExcluirObservacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnExcluirObservacao.Tag = "btn"
        Me.lciBtnExcluirObservacao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnExcluirObservacao.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(575, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(225, 80)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnNovaObservacao
        Me.LayoutControlItem2.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(74, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(74, 80)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(74, 80)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'frm_observacao_edicao
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.Controls.Add(Me.lcBaseCabecalho)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_observacao_edicao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Observações"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlViewObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciObservacaoMemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseCabecalho.ResumeLayout(False)
        CType(Me.lcGrpBaseCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcGrpBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnConfirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EspacoEsquerdo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnExcluirObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcBaseCabecalho As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBaseCabecalho As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBaseRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblTitulo As GwTituloSuperiorBranco
    Friend WithEvents lciTxt As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFechar As GwBotaoMenuFechar
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gwTxtObservacao As GwTextComLinha
    Friend WithEvents lciTxtObservacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlObservacao As DevExpress.XtraGrid.GridControl
    Friend WithEvents tlViewObservacao As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents columnId As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents columnIdLoja As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents columnObs As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents columnExcluido As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents columnNumeroCaixa As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents columnCodigoOperador As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents columnNomeOperador As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents columnCodigoObs As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents columnTitulo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents columnOrdem As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents btnConfirma As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnConfirma As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EspacoEsquerdo As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnExcluirObservacao As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnExcluirObservacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnNovaObservacao As GwContoles.GwBotoesRodape
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtObservacao As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lciObservacaoMemo As DevExpress.XtraLayout.LayoutControlItem

End Class
