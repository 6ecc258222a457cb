<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_clientes_pesquisa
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_clientes_pesquisa))
        Dim ContextItem1 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition4 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition5 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan1 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan2 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TileItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileItemElement6 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.nome_completo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.saldo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.endereco_completo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.telefone_completo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.id = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.btnConfirmaSelecao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnConfirmar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFechar = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.grupoConfirmar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoFechar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.Teclado = New Teclados.Alfanumerico()
        Me.btnPesquisa = New DevExpress.XtraEditors.SimpleButton()
        Me.grdControlePesquisa = New DevExpress.XtraGrid.GridControl()
        Me.tvPesquisa = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.nome = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.sobrenome = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.cep = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.endereco = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.numero = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.bairro = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.cidade = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.uf = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.dddfixo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.telefone = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.txtCriterio = New DevExpress.XtraEditors.TextEdit()
        Me.cboOpcao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciOpcao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCriterio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnPesquisa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPesquisa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTeclado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlePesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvPesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCriterio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOpcao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOpcao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCriterio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnPesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'nome_completo
        '
        Me.nome_completo.FieldName = "nome_completo"
        Me.nome_completo.Name = "nome_completo"
        Me.nome_completo.Visible = True
        Me.nome_completo.VisibleIndex = 12
        '
        'saldo
        '
        Me.saldo.DisplayFormat.FormatString = "{0:c2}"
        Me.saldo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.saldo.FieldName = "saldo"
        Me.saldo.Name = "saldo"
        Me.saldo.Visible = True
        Me.saldo.VisibleIndex = 11
        '
        'endereco_completo
        '
        Me.endereco_completo.FieldName = "endereco_completo"
        Me.endereco_completo.Name = "endereco_completo"
        Me.endereco_completo.Visible = True
        Me.endereco_completo.VisibleIndex = 13
        '
        'telefone_completo
        '
        Me.telefone_completo.FieldName = "telefone_completo"
        Me.telefone_completo.Name = "telefone_completo"
        Me.telefone_completo.Visible = True
        Me.telefone_completo.VisibleIndex = 14
        '
        'id
        '
        Me.id.FieldName = "id"
        Me.id.Name = "id"
        Me.id.Visible = True
        Me.id.VisibleIndex = 0
        '
        'btnConfirmaSelecao
        '
        Me.btnConfirmaSelecao.FieldName = "btnConfirmaSelecao"
        Me.btnConfirmaSelecao.Name = "btnConfirmaSelecao"
        Me.btnConfirmaSelecao.Visible = True
        Me.btnConfirmaSelecao.VisibleIndex = 15
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnConfirmar, Me.btnFechar, Me.lblEmpresa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 4
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.ShowQatLocationSelector = False
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 77)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnConfirmar
        '
        Me.btnConfirmar.Caption = "Confirmar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cliente(F9)"
        Me.btnConfirmar.Id = 1
        Me.btnConfirmar.ImageOptions.Image = CType(resources.GetObject("btnConfirmar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnConfirmar.ImageOptions.LargeImage = CType(resources.GetObject("btnConfirmar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnConfirmar.Name = "btnConfirmar"
        '
        'btnFechar
        '
        Me.btnFechar.Caption = "Fechar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnFechar.Id = 2
        Me.btnFechar.ImageOptions.Image = CType(resources.GetObject("btnFechar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFechar.ImageOptions.LargeImage = CType(resources.GetObject("btnFechar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFechar.Name = "btnFechar"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Id = 3
        Me.lblEmpresa.ImageOptions.Image = CType(resources.GetObject("lblEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.lblEmpresa.ImageOptions.LargeImage = CType(resources.GetObject("lblEmpresa.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.grupoConfirmar, Me.grupoFechar})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'grupoConfirmar
        '
        Me.grupoConfirmar.AllowTextClipping = False
        Me.grupoConfirmar.ItemLinks.Add(Me.btnConfirmar)
        Me.grupoConfirmar.Name = "grupoConfirmar"
        Me.grupoConfirmar.ShowCaptionButton = False
        '
        'grupoFechar
        '
        Me.grupoFechar.AllowTextClipping = False
        Me.grupoFechar.ItemLinks.Add(Me.btnFechar)
        Me.grupoFechar.Name = "grupoFechar"
        Me.grupoFechar.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 635)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 27)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.Teclado)
        Me.lcBase.Controls.Add(Me.btnPesquisa)
        Me.lcBase.Controls.Add(Me.grdControlePesquisa)
        Me.lcBase.Controls.Add(Me.txtCriterio)
        Me.lcBase.Controls.Add(Me.cboOpcao)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 77)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(303, 91, 650, 400))
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.LayoutControlGroup1
        Me.lcBase.Size = New System.Drawing.Size(1008, 558)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'Teclado
        '
        Me.Teclado.BackColor = System.Drawing.Color.White
        Me.Teclado.Location = New System.Drawing.Point(104, 322)
        Me.Teclado.Name = "Teclado"
        Me.Teclado.Size = New System.Drawing.Size(800, 222)
        Me.Teclado.TabIndex = 5
        '
        'btnPesquisa
        '
        Me.btnPesquisa.ImageOptions.Image = CType(resources.GetObject("btnPesquisa.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPesquisa.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnPesquisa.Location = New System.Drawing.Point(944, 14)
        Me.btnPesquisa.Name = "btnPesquisa"
        Me.btnPesquisa.Size = New System.Drawing.Size(50, 45)
        Me.btnPesquisa.TabIndex = 2
        '
        'grdControlePesquisa
        '
        Me.grdControlePesquisa.Location = New System.Drawing.Point(14, 64)
        Me.grdControlePesquisa.MainView = Me.tvPesquisa
        Me.grdControlePesquisa.MenuManager = Me.RibbonControl1
        Me.grdControlePesquisa.Name = "grdControlePesquisa"
        Me.grdControlePesquisa.Size = New System.Drawing.Size(980, 254)
        Me.grdControlePesquisa.TabIndex = 3
        Me.grdControlePesquisa.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvPesquisa})
        '
        'tvPesquisa
        '
        Me.tvPesquisa.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.id, Me.nome, Me.sobrenome, Me.cep, Me.endereco, Me.numero, Me.bairro, Me.cidade, Me.uf, Me.dddfixo, Me.telefone, Me.saldo, Me.nome_completo, Me.endereco_completo, Me.telefone_completo, Me.btnConfirmaSelecao})
        ContextItem1.AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Far
        ContextItem1.Id = New System.Guid("a54c97cf-5779-4fdc-bb6d-6e31437f2b3b")
        ContextItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ContextItem1.Name = "btnConf"
        ContextItem1.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.tvPesquisa.ContextButtons.Add(ContextItem1)
        Me.tvPesquisa.GridControl = Me.grdControlePesquisa
        Me.tvPesquisa.Name = "tvPesquisa"
        Me.tvPesquisa.OptionsFind.AlwaysVisible = True
        Me.tvPesquisa.OptionsFind.FindNullPrompt = "Digite para filtrar a lista.."
        Me.tvPesquisa.OptionsFind.ShowCloseButton = False
        Me.tvPesquisa.OptionsTiles.ItemSize = New System.Drawing.Size(474, 80)
        Me.tvPesquisa.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.tvPesquisa.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvPesquisa.OptionsTiles.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollBar
        TableColumnDefinition1.Length.Value = 73.0R
        TableColumnDefinition2.Length.Value = 188.0R
        TableColumnDefinition3.Length.Value = 86.0R
        TableColumnDefinition4.Length.Value = 67.0R
        TableColumnDefinition5.Length.Value = 36.0R
        Me.tvPesquisa.TileColumns.Add(TableColumnDefinition1)
        Me.tvPesquisa.TileColumns.Add(TableColumnDefinition2)
        Me.tvPesquisa.TileColumns.Add(TableColumnDefinition3)
        Me.tvPesquisa.TileColumns.Add(TableColumnDefinition4)
        Me.tvPesquisa.TileColumns.Add(TableColumnDefinition5)
        TableRowDefinition1.Length.Value = 26.0R
        TableRowDefinition2.Length.Value = 38.0R
        Me.tvPesquisa.TileRows.Add(TableRowDefinition1)
        Me.tvPesquisa.TileRows.Add(TableRowDefinition2)
        TableSpan1.ColumnSpan = 2
        TableSpan2.ColumnSpan = 5
        TableSpan2.RowIndex = 1
        Me.tvPesquisa.TileSpans.Add(TableSpan1)
        Me.tvPesquisa.TileSpans.Add(TableSpan2)
        TileItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileItemElement1.Appearance.Normal.Options.UseFont = True
        TileItemElement1.Column = Me.nome_completo
        TileItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileItemElement1.Text = "nome_completo"
        TileItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileItemElement2.Appearance.Normal.Options.UseFont = True
        TileItemElement2.Column = Me.saldo
        TileItemElement2.ColumnIndex = 3
        TileItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileItemElement2.Text = "saldo"
        TileItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileItemElement3.Appearance.Normal.Options.UseFont = True
        TileItemElement3.Column = Me.endereco_completo
        TileItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileItemElement3.RowIndex = 1
        TileItemElement3.Text = "endereco_completo"
        TileItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileItemElement4.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileItemElement4.Appearance.Normal.Options.UseFont = True
        TileItemElement4.Column = Me.telefone_completo
        TileItemElement4.ColumnIndex = 2
        TileItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileItemElement4.Text = "telefone_completo"
        TileItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement5.Column = Me.id
        TileItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileItemElement5.RowIndex = 1
        TileItemElement5.Text = "id"
        TileItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileItemElement5.TextVisible = False
        TileItemElement6.Column = Me.btnConfirmaSelecao
        TileItemElement6.ColumnIndex = 4
        TileItemElement6.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        TileItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScale
        TileItemElement6.Text = "btnConfirmaSelecao"
        TileItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.tvPesquisa.TileTemplate.Add(TileItemElement1)
        Me.tvPesquisa.TileTemplate.Add(TileItemElement2)
        Me.tvPesquisa.TileTemplate.Add(TileItemElement3)
        Me.tvPesquisa.TileTemplate.Add(TileItemElement4)
        Me.tvPesquisa.TileTemplate.Add(TileItemElement5)
        Me.tvPesquisa.TileTemplate.Add(TileItemElement6)
        '
        'nome
        '
        Me.nome.FieldName = "nome"
        Me.nome.Name = "nome"
        Me.nome.Visible = True
        Me.nome.VisibleIndex = 1
        '
        'sobrenome
        '
        Me.sobrenome.FieldName = "sobrenome"
        Me.sobrenome.Name = "sobrenome"
        Me.sobrenome.Visible = True
        Me.sobrenome.VisibleIndex = 2
        '
        'cep
        '
        Me.cep.FieldName = "cep"
        Me.cep.Name = "cep"
        Me.cep.Visible = True
        Me.cep.VisibleIndex = 3
        '
        'endereco
        '
        Me.endereco.FieldName = "endereco"
        Me.endereco.Name = "endereco"
        Me.endereco.Visible = True
        Me.endereco.VisibleIndex = 4
        '
        'numero
        '
        Me.numero.FieldName = "numero"
        Me.numero.Name = "numero"
        Me.numero.Visible = True
        Me.numero.VisibleIndex = 5
        '
        'bairro
        '
        Me.bairro.FieldName = "bairro"
        Me.bairro.Name = "bairro"
        Me.bairro.Visible = True
        Me.bairro.VisibleIndex = 6
        '
        'cidade
        '
        Me.cidade.FieldName = "cidade"
        Me.cidade.Name = "cidade"
        Me.cidade.Visible = True
        Me.cidade.VisibleIndex = 7
        '
        'uf
        '
        Me.uf.FieldName = "uf"
        Me.uf.Name = "uf"
        Me.uf.Visible = True
        Me.uf.VisibleIndex = 8
        '
        'dddfixo
        '
        Me.dddfixo.FieldName = "dddfixo"
        Me.dddfixo.Name = "dddfixo"
        Me.dddfixo.Visible = True
        Me.dddfixo.VisibleIndex = 9
        '
        'telefone
        '
        Me.telefone.FieldName = "telefone"
        Me.telefone.Name = "telefone"
        Me.telefone.Visible = True
        Me.telefone.VisibleIndex = 10
        '
        'txtCriterio
        '
        Me.txtCriterio.Location = New System.Drawing.Point(168, 33)
        Me.txtCriterio.MenuManager = Me.RibbonControl1
        Me.txtCriterio.Name = "txtCriterio"
        Me.txtCriterio.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCriterio.Properties.Appearance.Options.UseFont = True
        Me.txtCriterio.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCriterio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCriterio.Size = New System.Drawing.Size(772, 26)
        Me.txtCriterio.TabIndex = 1
        '
        'cboOpcao
        '
        Me.cboOpcao.EnterMoveNextControl = True
        Me.cboOpcao.Location = New System.Drawing.Point(14, 33)
        Me.cboOpcao.MenuManager = Me.RibbonControl1
        Me.cboOpcao.Name = "cboOpcao"
        Me.cboOpcao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOpcao.Properties.Appearance.Options.UseFont = True
        Me.cboOpcao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOpcao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboOpcao.Size = New System.Drawing.Size(150, 26)
        Me.cboOpcao.TabIndex = 0
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1008, 558)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(1008, 558)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciOpcao, Me.lciCriterio, Me.lciBtnPesquisa, Me.lciPesquisa, Me.lciTeclado})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(984, 534)
        '
        'lciOpcao
        '
        Me.lciOpcao.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciOpcao.AppearanceItemCaption.Options.UseFont = True
        Me.lciOpcao.Control = Me.cboOpcao
        Me.lciOpcao.Location = New System.Drawing.Point(0, 0)
        Me.lciOpcao.MaxSize = New System.Drawing.Size(0, 50)
        Me.lciOpcao.MinSize = New System.Drawing.Size(154, 50)
        Me.lciOpcao.Name = "lciOpcao"
        Me.lciOpcao.Size = New System.Drawing.Size(154, 50)
        Me.lciOpcao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOpcao.Text = "Opção"
        Me.lciOpcao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciOpcao.TextSize = New System.Drawing.Size(42, 16)
        '
        'lciCriterio
        '
        Me.lciCriterio.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCriterio.AppearanceItemCaption.Options.UseFont = True
        Me.lciCriterio.Control = Me.txtCriterio
        Me.lciCriterio.Location = New System.Drawing.Point(154, 0)
        Me.lciCriterio.MaxSize = New System.Drawing.Size(0, 50)
        Me.lciCriterio.MinSize = New System.Drawing.Size(154, 50)
        Me.lciCriterio.Name = "lciCriterio"
        Me.lciCriterio.Size = New System.Drawing.Size(776, 50)
        Me.lciCriterio.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCriterio.Text = "Critério"
        Me.lciCriterio.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCriterio.TextSize = New System.Drawing.Size(42, 16)
        '
        'lciBtnPesquisa
        '
        Me.lciBtnPesquisa.Control = Me.btnPesquisa
        Me.lciBtnPesquisa.Location = New System.Drawing.Point(930, 0)
        Me.lciBtnPesquisa.MaxSize = New System.Drawing.Size(54, 49)
        Me.lciBtnPesquisa.MinSize = New System.Drawing.Size(54, 49)
        Me.lciBtnPesquisa.Name = "lciBtnPesquisa"
        Me.lciBtnPesquisa.Size = New System.Drawing.Size(54, 50)
        Me.lciBtnPesquisa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnPesquisa.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnPesquisa.TextVisible = False
        '
        'lciPesquisa
        '
        Me.lciPesquisa.Control = Me.grdControlePesquisa
        Me.lciPesquisa.Location = New System.Drawing.Point(0, 50)
        Me.lciPesquisa.MinSize = New System.Drawing.Size(1, 1)
        Me.lciPesquisa.Name = "lciPesquisa"
        Me.lciPesquisa.Size = New System.Drawing.Size(984, 258)
        Me.lciPesquisa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPesquisa.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPesquisa.TextVisible = False
        '
        'lciTeclado
        '
        Me.lciTeclado.Control = Me.Teclado
        Me.lciTeclado.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciTeclado.Location = New System.Drawing.Point(0, 308)
        Me.lciTeclado.MaxSize = New System.Drawing.Size(804, 226)
        Me.lciTeclado.MinSize = New System.Drawing.Size(804, 226)
        Me.lciTeclado.Name = "lciTeclado"
        Me.lciTeclado.Size = New System.Drawing.Size(984, 226)
        Me.lciTeclado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTeclado.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTeclado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTeclado.TextVisible = False
        '
        'frm_clientes_pesquisa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 662)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_clientes_pesquisa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlePesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvPesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCriterio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOpcao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOpcao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCriterio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnPesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents grupoConfirmar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnPesquisa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdControlePesquisa As DevExpress.XtraGrid.GridControl
    Friend WithEvents txtCriterio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboOpcao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnConfirmar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFechar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoFechar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents tvPesquisa As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents id As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents nome As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents sobrenome As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents cep As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents endereco As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents numero As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents bairro As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents cidade As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents uf As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents dddfixo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents telefone As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents saldo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents nome_completo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents endereco_completo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents telefone_completo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents btnConfirmaSelecao As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents Teclado As Teclados.Alfanumerico
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciOpcao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCriterio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnPesquisa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPesquisa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTeclado As DevExpress.XtraLayout.LayoutControlItem
End Class
