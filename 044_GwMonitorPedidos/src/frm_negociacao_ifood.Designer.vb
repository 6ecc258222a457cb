<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_negociacao_ifood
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
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim GalleryItemGroup1 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Me.colValor = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colDescricao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colCheck = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cmbAddTempo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbMotivoAddTempo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblTempoResposta = New DevExpress.XtraEditors.LabelControl()
        Me.grdControlMensagensCliente = New DevExpress.XtraGrid.GridControl()
        Me.grdViewMensagensCliente = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colRemetente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMensagem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnRecusar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEnviar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAceitar = New DevExpress.XtraEditors.SimpleButton()
        Me.memoMensagem = New DevExpress.XtraEditors.MemoEdit()
        Me.grdControlOpcoes = New DevExpress.XtraGrid.GridControl()
        Me.tlViewOpcoes = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.galeriaControlEvidencias = New DevExpress.XtraBars.Ribbon.GalleryControl()
        Me.GalleryControlClient1 = New DevExpress.XtraBars.Ribbon.GalleryControlClient()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdOpcoes = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnAceitar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnEnviar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnRecusar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciOpcoesTempo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.tmrTempoResposta = New System.Windows.Forms.Timer()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cmbAddTempo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMotivoAddTempo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlMensagensCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewMensagensCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memoMensagem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlOpcoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlViewOpcoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.galeriaControlEvidencias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.galeriaControlEvidencias.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdOpcoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnAceitar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnEnviar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnRecusar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOpcoesTempo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colValor
        '
        Me.colValor.Caption = "Valor"
        Me.colValor.DisplayFormat.FormatString = "C2"
        Me.colValor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colValor.FieldName = "valor"
        Me.colValor.Name = "colValor"
        Me.colValor.Visible = True
        Me.colValor.VisibleIndex = 0
        '
        'colDescricao
        '
        Me.colDescricao.Caption = "Descrição"
        Me.colDescricao.FieldName = "descricao"
        Me.colDescricao.Name = "colDescricao"
        Me.colDescricao.Visible = True
        Me.colDescricao.VisibleIndex = 1
        '
        'colCheck
        '
        Me.colCheck.Caption = "Check"
        Me.colCheck.FieldName = "check"
        Me.colCheck.Name = "colCheck"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.cmbAddTempo)
        Me.LayoutControl1.Controls.Add(Me.cmbMotivoAddTempo)
        Me.LayoutControl1.Controls.Add(Me.lblTempoResposta)
        Me.LayoutControl1.Controls.Add(Me.grdControlMensagensCliente)
        Me.LayoutControl1.Controls.Add(Me.btnRecusar)
        Me.LayoutControl1.Controls.Add(Me.btnEnviar)
        Me.LayoutControl1.Controls.Add(Me.btnAceitar)
        Me.LayoutControl1.Controls.Add(Me.memoMensagem)
        Me.LayoutControl1.Controls.Add(Me.grdControlOpcoes)
        Me.LayoutControl1.Controls.Add(Me.galeriaControlEvidencias)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(589, 277, 650, 400)
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1008, 729)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cmbAddTempo
        '
        Me.cmbAddTempo.Location = New System.Drawing.Point(506, 299)
        Me.cmbAddTempo.Name = "cmbAddTempo"
        Me.cmbAddTempo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbAddTempo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbAddTempo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbAddTempo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbAddTempo.Size = New System.Drawing.Size(478, 20)
        Me.cmbAddTempo.TabIndex = 13
        '
        'cmbMotivoAddTempo
        '
        Me.cmbMotivoAddTempo.Location = New System.Drawing.Point(24, 299)
        Me.cmbMotivoAddTempo.Name = "cmbMotivoAddTempo"
        Me.cmbMotivoAddTempo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbMotivoAddTempo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbMotivoAddTempo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMotivoAddTempo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbMotivoAddTempo.Size = New System.Drawing.Size(478, 20)
        Me.cmbMotivoAddTempo.TabIndex = 12
        '
        'lblTempoResposta
        '
        Me.lblTempoResposta.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempoResposta.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTempoResposta.Appearance.Options.UseFont = True
        Me.lblTempoResposta.Appearance.Options.UseForeColor = True
        Me.lblTempoResposta.Location = New System.Drawing.Point(12, 704)
        Me.lblTempoResposta.Name = "lblTempoResposta"
        Me.lblTempoResposta.Size = New System.Drawing.Size(984, 13)
        Me.lblTempoResposta.TabIndex = 11
        Me.lblTempoResposta.Text = "00:00:00"
        '
        'grdControlMensagensCliente
        '
        Me.grdControlMensagensCliente.Location = New System.Drawing.Point(12, 12)
        Me.grdControlMensagensCliente.MainView = Me.grdViewMensagensCliente
        Me.grdControlMensagensCliente.Name = "grdControlMensagensCliente"
        Me.grdControlMensagensCliente.Size = New System.Drawing.Size(490, 232)
        Me.grdControlMensagensCliente.TabIndex = 10
        Me.grdControlMensagensCliente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewMensagensCliente})
        '
        'grdViewMensagensCliente
        '
        Me.grdViewMensagensCliente.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRemetente, Me.colMensagem})
        Me.grdViewMensagensCliente.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.grdViewMensagensCliente.GridControl = Me.grdControlMensagensCliente
        Me.grdViewMensagensCliente.Name = "grdViewMensagensCliente"
        Me.grdViewMensagensCliente.OptionsView.BestFitMode = DevExpress.XtraGrid.Views.Grid.GridBestFitMode.Fast
        Me.grdViewMensagensCliente.OptionsView.ShowGroupPanel = False
        Me.grdViewMensagensCliente.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewMensagensCliente.OptionsView.ShowIndicator = False
        '
        'colRemetente
        '
        Me.colRemetente.Caption = "Remetente"
        Me.colRemetente.FieldName = "Remetente"
        Me.colRemetente.Name = "colRemetente"
        '
        'colMensagem
        '
        Me.colMensagem.Caption = "Mensagem"
        Me.colMensagem.FieldName = "Mensagem"
        Me.colMensagem.Name = "colMensagem"
        Me.colMensagem.Visible = True
        Me.colMensagem.VisibleIndex = 0
        '
        'btnRecusar
        '
        Me.btnRecusar.Appearance.BorderColor = System.Drawing.Color.Red
        Me.btnRecusar.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRecusar.Appearance.ForeColor = System.Drawing.Color.Red
        Me.btnRecusar.Appearance.Options.UseBorderColor = True
        Me.btnRecusar.Appearance.Options.UseFont = True
        Me.btnRecusar.Appearance.Options.UseForeColor = True
        Me.btnRecusar.AppearanceDisabled.BackColor = System.Drawing.Color.Silver
        Me.btnRecusar.AppearanceDisabled.ForeColor = System.Drawing.Color.White
        Me.btnRecusar.AppearanceDisabled.Options.UseBackColor = True
        Me.btnRecusar.AppearanceDisabled.Options.UseForeColor = True
        Me.btnRecusar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.btnRecusar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRecusar.Location = New System.Drawing.Point(670, 634)
        Me.btnRecusar.Name = "btnRecusar"
        Me.btnRecusar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnRecusar.Size = New System.Drawing.Size(326, 66)
        Me.btnRecusar.TabIndex = 9
        Me.btnRecusar.Text = "Recusar"
        '
        'btnEnviar
        '
        Me.btnEnviar.Appearance.BackColor = System.Drawing.Color.Tomato
        Me.btnEnviar.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnviar.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnEnviar.Appearance.Options.UseBackColor = True
        Me.btnEnviar.Appearance.Options.UseFont = True
        Me.btnEnviar.Appearance.Options.UseForeColor = True
        Me.btnEnviar.AppearanceDisabled.BackColor = System.Drawing.Color.Silver
        Me.btnEnviar.AppearanceDisabled.ForeColor = System.Drawing.Color.White
        Me.btnEnviar.AppearanceDisabled.Options.UseBackColor = True
        Me.btnEnviar.AppearanceDisabled.Options.UseForeColor = True
        Me.btnEnviar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnEnviar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEnviar.Location = New System.Drawing.Point(341, 634)
        Me.btnEnviar.Name = "btnEnviar"
        Me.btnEnviar.Size = New System.Drawing.Size(325, 66)
        Me.btnEnviar.TabIndex = 8
        Me.btnEnviar.Text = "Enviar"
        '
        'btnAceitar
        '
        Me.btnAceitar.Appearance.BackColor = System.Drawing.Color.Tomato
        Me.btnAceitar.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceitar.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnAceitar.Appearance.Options.UseBackColor = True
        Me.btnAceitar.Appearance.Options.UseFont = True
        Me.btnAceitar.Appearance.Options.UseForeColor = True
        Me.btnAceitar.AppearanceDisabled.BackColor = System.Drawing.Color.Silver
        Me.btnAceitar.AppearanceDisabled.ForeColor = System.Drawing.Color.White
        Me.btnAceitar.AppearanceDisabled.Options.UseBackColor = True
        Me.btnAceitar.AppearanceDisabled.Options.UseForeColor = True
        Me.btnAceitar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnAceitar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAceitar.Location = New System.Drawing.Point(12, 634)
        Me.btnAceitar.Name = "btnAceitar"
        Me.btnAceitar.Size = New System.Drawing.Size(325, 66)
        Me.btnAceitar.TabIndex = 7
        Me.btnAceitar.Text = "Aceitar"
        '
        'memoMensagem
        '
        Me.memoMensagem.Enabled = False
        Me.memoMensagem.Location = New System.Drawing.Point(12, 546)
        Me.memoMensagem.Name = "memoMensagem"
        Me.memoMensagem.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.memoMensagem.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.memoMensagem.Size = New System.Drawing.Size(984, 84)
        Me.memoMensagem.TabIndex = 6
        '
        'grdControlOpcoes
        '
        Me.grdControlOpcoes.Location = New System.Drawing.Point(12, 357)
        Me.grdControlOpcoes.MainView = Me.tlViewOpcoes
        Me.grdControlOpcoes.Name = "grdControlOpcoes"
        Me.grdControlOpcoes.Size = New System.Drawing.Size(984, 163)
        Me.grdControlOpcoes.TabIndex = 5
        Me.grdControlOpcoes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tlViewOpcoes})
        '
        'tlViewOpcoes
        '
        Me.tlViewOpcoes.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colValor, Me.colDescricao, Me.colCheck})
        Me.tlViewOpcoes.ColumnSet.CheckedColumn = Me.colCheck
        Me.tlViewOpcoes.GridControl = Me.grdControlOpcoes
        Me.tlViewOpcoes.Name = "tlViewOpcoes"
        Me.tlViewOpcoes.TileColumns.Add(TableColumnDefinition1)
        Me.tlViewOpcoes.TileColumns.Add(TableColumnDefinition2)
        Me.tlViewOpcoes.TileRows.Add(TableRowDefinition1)
        Me.tlViewOpcoes.TileRows.Add(TableRowDefinition2)
        TileViewItemElement1.Column = Me.colValor
        TileViewItemElement1.ColumnIndex = 1
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.Text = "colValor"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.Column = Me.colDescricao
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement2.Text = "colDescricao"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.Column = Me.colCheck
        TileViewItemElement3.ColumnIndex = 1
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement3.RowIndex = 1
        TileViewItemElement3.Text = "colCheck"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.tlViewOpcoes.TileTemplate.Add(TileViewItemElement1)
        Me.tlViewOpcoes.TileTemplate.Add(TileViewItemElement2)
        Me.tlViewOpcoes.TileTemplate.Add(TileViewItemElement3)
        '
        'galeriaControlEvidencias
        '
        Me.galeriaControlEvidencias.Controls.Add(Me.GalleryControlClient1)
        Me.galeriaControlEvidencias.DesignGalleryGroupIndex = 0
        Me.galeriaControlEvidencias.DesignGalleryItemIndex = 0
        GalleryItemGroup1.Caption = "Imagens"
        Me.galeriaControlEvidencias.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup1})
        Me.galeriaControlEvidencias.Location = New System.Drawing.Point(506, 34)
        Me.galeriaControlEvidencias.Name = "galeriaControlEvidencias"
        Me.galeriaControlEvidencias.Size = New System.Drawing.Size(490, 210)
        Me.galeriaControlEvidencias.TabIndex = 4
        Me.galeriaControlEvidencias.Text = "GalleryControl1"
        '
        'GalleryControlClient1
        '
        Me.GalleryControlClient1.GalleryControl = Me.galeriaControlEvidencias
        Me.GalleryControlClient1.Location = New System.Drawing.Point(2, 2)
        Me.GalleryControlClient1.Size = New System.Drawing.Size(469, 206)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.lciGrdOpcoes, Me.LayoutControlItem3, Me.lciBtnAceitar, Me.lciBtnEnviar, Me.lciBtnRecusar, Me.LayoutControlItem7, Me.LayoutControlItem2, Me.lciOpcoesTempo})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1008, 729)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseBackColor = True
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.galeriaControlEvidencias
        Me.LayoutControlItem1.Location = New System.Drawing.Point(494, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(494, 236)
        Me.LayoutControlItem1.Text = "Evidências"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(300, 19)
        '
        'lciGrdOpcoes
        '
        Me.lciGrdOpcoes.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lciGrdOpcoes.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciGrdOpcoes.AppearanceItemCaption.Options.UseBackColor = True
        Me.lciGrdOpcoes.AppearanceItemCaption.Options.UseFont = True
        Me.lciGrdOpcoes.Control = Me.grdControlOpcoes
        Me.lciGrdOpcoes.Location = New System.Drawing.Point(0, 323)
        Me.lciGrdOpcoes.MaxSize = New System.Drawing.Size(0, 189)
        Me.lciGrdOpcoes.MinSize = New System.Drawing.Size(304, 189)
        Me.lciGrdOpcoes.Name = "lciGrdOpcoes"
        Me.lciGrdOpcoes.Size = New System.Drawing.Size(988, 189)
        Me.lciGrdOpcoes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrdOpcoes.Text = "Selecione uma opção para responder"
        Me.lciGrdOpcoes.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdOpcoes.TextSize = New System.Drawing.Size(300, 19)
        Me.lciGrdOpcoes.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AllowHtmlStringInCaption = True
        Me.LayoutControlItem3.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseBackColor = True
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.Control = Me.memoMensagem
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 512)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 110)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(175, 110)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(988, 110)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "<b>Mensagem<b>"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(300, 19)
        '
        'lciBtnAceitar
        '
        Me.lciBtnAceitar.Control = Me.btnAceitar
        Me.lciBtnAceitar.Location = New System.Drawing.Point(0, 622)
        Me.lciBtnAceitar.MaxSize = New System.Drawing.Size(0, 70)
        Me.lciBtnAceitar.MinSize = New System.Drawing.Size(79, 70)
        Me.lciBtnAceitar.Name = "lciBtnAceitar"
        Me.lciBtnAceitar.Size = New System.Drawing.Size(329, 70)
        Me.lciBtnAceitar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnAceitar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnAceitar.TextVisible = False
        '
        'lciBtnEnviar
        '
        Me.lciBtnEnviar.Control = Me.btnEnviar
        Me.lciBtnEnviar.Location = New System.Drawing.Point(329, 622)
        Me.lciBtnEnviar.MaxSize = New System.Drawing.Size(0, 70)
        Me.lciBtnEnviar.MinSize = New System.Drawing.Size(79, 70)
        Me.lciBtnEnviar.Name = "lciBtnEnviar"
        Me.lciBtnEnviar.Size = New System.Drawing.Size(329, 70)
        Me.lciBtnEnviar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnEnviar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnEnviar.TextVisible = False
        Me.lciBtnEnviar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciBtnRecusar
        '
        Me.lciBtnRecusar.Control = Me.btnRecusar
        Me.lciBtnRecusar.Location = New System.Drawing.Point(658, 622)
        Me.lciBtnRecusar.MaxSize = New System.Drawing.Size(0, 70)
        Me.lciBtnRecusar.MinSize = New System.Drawing.Size(79, 70)
        Me.lciBtnRecusar.Name = "lciBtnRecusar"
        Me.lciBtnRecusar.Size = New System.Drawing.Size(330, 70)
        Me.lciBtnRecusar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnRecusar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnRecusar.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.grdControlMensagensCliente
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(494, 236)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.lblTempoResposta
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 692)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 17)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(988, 17)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'lciOpcoesTempo
        '
        Me.lciOpcoesTempo.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciOpcoesTempo.AppearanceGroup.Options.UseFont = True
        Me.lciOpcoesTempo.GroupStyle = DevExpress.Utils.GroupStyle.Title
        Me.lciOpcoesTempo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem4})
        Me.lciOpcoesTempo.Location = New System.Drawing.Point(0, 236)
        Me.lciOpcoesTempo.Name = "lciOpcoesTempo"
        Me.lciOpcoesTempo.Size = New System.Drawing.Size(988, 87)
        Me.lciOpcoesTempo.Text = "Selecione uma opção para responder"
        Me.lciOpcoesTempo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.Control = Me.cmbAddTempo
        Me.LayoutControlItem5.Location = New System.Drawing.Point(482, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(482, 43)
        Me.LayoutControlItem5.Text = "Pedir mais tempo"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(300, 16)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.Control = Me.cmbMotivoAddTempo
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(482, 43)
        Me.LayoutControlItem4.Text = "Motivo do atraso"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(300, 16)
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(872, 341)
        Me.WebBrowser1.TabIndex = 0
        '
        'tmrTempoResposta
        '
        Me.tmrTempoResposta.Interval = 1000
        '
        'frm_negociacao_ifood
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.Controls.Add(Me.LayoutControl1)
        Me.MinimizeBox = False
        Me.Name = "frm_negociacao_ifood"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Negociação"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cmbAddTempo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMotivoAddTempo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlMensagensCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewMensagensCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memoMensagem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlOpcoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlViewOpcoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.galeriaControlEvidencias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.galeriaControlEvidencias.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdOpcoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnAceitar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnEnviar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnRecusar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOpcoesTempo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents galeriaControlEvidencias As DevExpress.XtraBars.Ribbon.GalleryControl
    Friend WithEvents GalleryControlClient1 As DevExpress.XtraBars.Ribbon.GalleryControlClient
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlOpcoes As DevExpress.XtraGrid.GridControl
    Friend WithEvents tlViewOpcoes As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents lciGrdOpcoes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnRecusar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnviar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAceitar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents memoMensagem As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnAceitar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnEnviar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnRecusar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlMensagensCliente As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewMensagensCliente As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colValor As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colDescricao As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colCheck As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colRemetente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMensagem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblTempoResposta As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tmrTempoResposta As Timer
    Friend WithEvents cmbAddTempo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbMotivoAddTempo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciOpcoesTempo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
End Class
