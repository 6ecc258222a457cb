<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_combo_montagem
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_combo_montagem))
        Dim ContextButton1 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim ContextButton2 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition4 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition5 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.descricao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.qtd = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.btnMenos = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.btnMais = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCima = New DevExpress.XtraEditors.SimpleButton()
        Me.pcObs = New DevExpress.XtraEditors.PanelControl()
        Me.lblDescricao = New DevExpress.XtraEditors.LabelControl()
        Me.btnAnterior = New DevExpress.XtraEditors.SimpleButton()
        Me.btnProximo = New DevExpress.XtraEditors.SimpleButton()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.tvProdutos = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGrid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDescricaoGrupos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciObservacaoNew = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnAnterior = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnProximo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.espacoEsquerdo = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnCima = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnBaixo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.pcObs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDescricaoGrupos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciObservacaoNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnAnterior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnProximo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEsquerdo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnCima, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnBaixo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'descricao
        '
        Me.descricao.Caption = "descricao"
        Me.descricao.FieldName = "descricao"
        Me.descricao.Name = "descricao"
        Me.descricao.Visible = True
        Me.descricao.VisibleIndex = 0
        '
        'qtd
        '
        Me.qtd.Caption = "qtd"
        Me.qtd.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.qtd.FieldName = "qtd"
        Me.qtd.Name = "qtd"
        Me.qtd.Visible = True
        Me.qtd.VisibleIndex = 1
        '
        'btnMenos
        '
        Me.btnMenos.FieldName = "btnMenos"
        Me.btnMenos.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.btnMenos.ImageOptions.Image = My.Resources.Resources.btnMenos30Traco
        Me.btnMenos.Name = "btnMenos"
        Me.btnMenos.Visible = True
        Me.btnMenos.VisibleIndex = 2
        '
        'btnMais
        '
        Me.btnMais.FieldName = "btnMais"
        Me.btnMais.ImageOptions.Image = CType(resources.GetObject("btnMais.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMais.Name = "btnMais"
        Me.btnMais.Visible = True
        Me.btnMais.VisibleIndex = 3
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.SimpleButton2)
        Me.lcBase.Controls.Add(Me.btnCima)
        Me.lcBase.Controls.Add(Me.pcObs)
        Me.lcBase.Controls.Add(Me.lblDescricao)
        Me.lcBase.Controls.Add(Me.btnAnterior)
        Me.lcBase.Controls.Add(Me.btnProximo)
        Me.lcBase.Controls.Add(Me.grdControlProdutos)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 0)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(912, 451, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.LayoutControlGroup1
        Me.lcBase.Size = New System.Drawing.Size(1024, 768)
        Me.lcBase.TabIndex = 0
        Me.lcBase.Text = "LayoutControl1"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton2.ImageOptions.Image = My.Resources.Resources.btn_scroll_down30x30
        Me.SimpleButton2.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton2.Location = New System.Drawing.Point(964, 204)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton2.Size = New System.Drawing.Size(60, 30)
        Me.SimpleButton2.TabIndex = 13
        '
        'btnCima
        '
        Me.btnCima.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnCima.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCima.ImageOptions.Image = My.Resources.Resources.btn_scroll_up30x30
        Me.btnCima.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnCima.Location = New System.Drawing.Point(964, 134)
        Me.btnCima.Name = "btnCima"
        Me.btnCima.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnCima.Size = New System.Drawing.Size(60, 50)
        Me.btnCima.TabIndex = 12
        '
        'pcObs
        '
        Me.pcObs.Location = New System.Drawing.Point(0, 558)
        Me.pcObs.Name = "pcObs"
        Me.pcObs.Size = New System.Drawing.Size(1024, 210)
        Me.pcObs.TabIndex = 11
        '
        'lblDescricao
        '
        Me.lblDescricao.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblDescricao.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricao.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblDescricao.Appearance.Options.UseBackColor = True
        Me.lblDescricao.Appearance.Options.UseFont = True
        Me.lblDescricao.Appearance.Options.UseForeColor = True
        Me.lblDescricao.Appearance.Options.UseTextOptions = True
        Me.lblDescricao.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblDescricao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblDescricao.Location = New System.Drawing.Point(0, 0)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Size = New System.Drawing.Size(1024, 65)
        Me.lblDescricao.TabIndex = 7
        '
        'btnAnterior
        '
        Me.btnAnterior.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.btnAnterior.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnterior.Appearance.Options.UseBackColor = True
        Me.btnAnterior.Appearance.Options.UseFont = True
        Me.btnAnterior.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnAnterior.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnterior.ImageOptions.Image = My.Resources.Resources.seta_direita_39x39
        Me.btnAnterior.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnAnterior.ImageOptions.ImageToTextIndent = 7
        Me.btnAnterior.Location = New System.Drawing.Point(441, 65)
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnAnterior.Size = New System.Drawing.Size(70, 49)
        Me.btnAnterior.TabIndex = 6
        '
        'btnProximo
        '
        Me.btnProximo.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.btnProximo.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProximo.Appearance.Options.UseBackColor = True
        Me.btnProximo.Appearance.Options.UseFont = True
        Me.btnProximo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnProximo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnProximo.ImageOptions.Image = My.Resources.Resources.seta_esquerda_39x39
        Me.btnProximo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnProximo.ImageOptions.ImageToTextIndent = 7
        Me.btnProximo.Location = New System.Drawing.Point(511, 65)
        Me.btnProximo.Name = "btnProximo"
        Me.btnProximo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnProximo.Size = New System.Drawing.Size(70, 49)
        Me.btnProximo.TabIndex = 5
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(2, 116)
        Me.grdControlProdutos.MainView = Me.tvProdutos
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(960, 440)
        Me.grdControlProdutos.TabIndex = 4
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvProdutos})
        '
        'tvProdutos
        '
        Me.tvProdutos.Appearance.EmptySpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tvProdutos.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tvProdutos.Appearance.ItemNormal.BackColor = System.Drawing.Color.White
        Me.tvProdutos.Appearance.ItemNormal.Options.UseBackColor = True
        Me.tvProdutos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tvProdutos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.descricao, Me.qtd, Me.btnMenos, Me.btnMais})
        ContextButton1.AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Far
        ContextButton1.Id = New System.Guid("671dfa65-e30e-4053-b49d-72ec83a23d4e")
        ContextButton1.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ContextButton1.Name = "btnMais"
        ContextButton1.Visibility = DevExpress.Utils.ContextItemVisibility.Hidden
        ContextButton2.AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Far
        ContextButton2.Id = New System.Guid("c3181e9c-e1b2-4570-8183-f64c39c44d84")
        ContextButton2.ImageOptions.Image = My.Resources.Resources.btnMenos30Traco
        ContextButton2.Name = "btnMenos"
        ContextButton2.Padding = New System.Windows.Forms.Padding(0, 0, 40, 0)
        ContextButton2.Visibility = DevExpress.Utils.ContextItemVisibility.Hidden
        Me.tvProdutos.ContextButtons.Add(ContextButton1)
        Me.tvProdutos.ContextButtons.Add(ContextButton2)
        Me.tvProdutos.GridControl = Me.grdControlProdutos
        Me.tvProdutos.Name = "tvProdutos"
        Me.tvProdutos.OptionsList.DrawItemSeparators = DevExpress.XtraGrid.Views.Tile.DrawItemSeparatorsMode.Never
        Me.tvProdutos.OptionsTiles.ColumnCount = 1
        Me.tvProdutos.OptionsTiles.IndentBetweenGroups = 0
        Me.tvProdutos.OptionsTiles.IndentBetweenItems = 3
        Me.tvProdutos.OptionsTiles.ItemBorderVisibility = DevExpress.XtraEditors.TileItemBorderVisibility.Never
        Me.tvProdutos.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
        Me.tvProdutos.OptionsTiles.ItemSize = New System.Drawing.Size(420, 50)
        Me.tvProdutos.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.tvProdutos.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvProdutos.OptionsTiles.Padding = New System.Windows.Forms.Padding(6)
        Me.tvProdutos.OptionsTiles.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.Smooth
        TableColumnDefinition1.Length.Value = 10.0R
        TableColumnDefinition2.Length.Value = 349.0R
        TableColumnDefinition3.Length.Value = 45.0R
        TableColumnDefinition4.Length.Value = 40.0R
        TableColumnDefinition5.Length.Value = 36.0R
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition1)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition2)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition3)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition4)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition5)
        Me.tvProdutos.TileRows.Add(TableRowDefinition1)
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.descricao
        TileViewItemElement1.ColumnIndex = 1
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement1.Text = "descricao"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Column = Me.qtd
        TileViewItemElement2.ColumnIndex = 3
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement2.MaxWidth = 39
        TileViewItemElement2.Text = "qtd"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.Column = Me.btnMenos
        TileViewItemElement3.ColumnIndex = 2
        TileViewItemElement3.ImageOptions.Image = My.Resources.Resources.btnMenos30Traco
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScale
        TileViewItemElement3.ImageVisible = False
        TileViewItemElement3.MaxWidth = 39
        TileViewItemElement3.Text = "btnMenos"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.TextVisible = False
        TileViewItemElement4.Column = Me.btnMais
        TileViewItemElement4.ColumnIndex = 4
        TileViewItemElement4.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScale
        TileViewItemElement4.ImageVisible = False
        TileViewItemElement4.MaxWidth = 39
        TileViewItemElement4.Text = "btnMais"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.TextVisible = False
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement1)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement2)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement3)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement4)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGrid, Me.lciDescricaoGrupos, Me.lciObservacaoNew, Me.lciBtnAnterior, Me.lciBtnProximo, Me.espacoEsquerdo, Me.EmptySpaceItem2, Me.lciBtnCima, Me.lciBtnBaixo, Me.EmptySpaceItem1, Me.EmptySpaceItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1024, 768)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciGrid
        '
        Me.lciGrid.Control = Me.grdControlProdutos
        Me.lciGrid.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciGrid.Location = New System.Drawing.Point(0, 114)
        Me.lciGrid.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGrid.Name = "lciGrid"
        Me.lciGrid.Size = New System.Drawing.Size(964, 444)
        Me.lciGrid.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrid.TextVisible = False
        '
        'lciDescricaoGrupos
        '
        Me.lciDescricaoGrupos.Control = Me.lblDescricao
        Me.lciDescricaoGrupos.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciDescricaoGrupos.Location = New System.Drawing.Point(0, 0)
        Me.lciDescricaoGrupos.MaxSize = New System.Drawing.Size(0, 65)
        Me.lciDescricaoGrupos.MinSize = New System.Drawing.Size(70, 65)
        Me.lciDescricaoGrupos.Name = "lciDescricaoGrupos"
        Me.lciDescricaoGrupos.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciDescricaoGrupos.Size = New System.Drawing.Size(1024, 65)
        Me.lciDescricaoGrupos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDescricaoGrupos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciDescricaoGrupos.TextVisible = False
        '
        'lciObservacaoNew
        '
        Me.lciObservacaoNew.Control = Me.pcObs
        Me.lciObservacaoNew.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciObservacaoNew.Location = New System.Drawing.Point(0, 558)
        Me.lciObservacaoNew.MaxSize = New System.Drawing.Size(0, 210)
        Me.lciObservacaoNew.MinSize = New System.Drawing.Size(5, 210)
        Me.lciObservacaoNew.Name = "lciObservacaoNew"
        Me.lciObservacaoNew.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciObservacaoNew.Size = New System.Drawing.Size(1024, 210)
        Me.lciObservacaoNew.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciObservacaoNew.TextSize = New System.Drawing.Size(0, 0)
        Me.lciObservacaoNew.TextVisible = False
        '
        'lciBtnAnterior
        '
        Me.lciBtnAnterior.Control = Me.btnAnterior
        Me.lciBtnAnterior.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.lciBtnAnterior.Location = New System.Drawing.Point(441, 65)
        Me.lciBtnAnterior.MaxSize = New System.Drawing.Size(70, 49)
        Me.lciBtnAnterior.MinSize = New System.Drawing.Size(70, 49)
        Me.lciBtnAnterior.Name = "lciBtnAnterior"
        Me.lciBtnAnterior.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnAnterior.Size = New System.Drawing.Size(70, 49)
        Me.lciBtnAnterior.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnAnterior.Tag = "btn"
        Me.lciBtnAnterior.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnAnterior.TextVisible = False
        '
        'lciBtnProximo
        '
        Me.lciBtnProximo.Control = Me.btnProximo
        Me.lciBtnProximo.ControlAlignment = System.Drawing.ContentAlignment.BottomRight
        Me.lciBtnProximo.Location = New System.Drawing.Point(511, 65)
        Me.lciBtnProximo.MaxSize = New System.Drawing.Size(70, 49)
        Me.lciBtnProximo.MinSize = New System.Drawing.Size(70, 49)
        Me.lciBtnProximo.Name = "lciBtnProximo"
        Me.lciBtnProximo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnProximo.Size = New System.Drawing.Size(70, 49)
        Me.lciBtnProximo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnProximo.Tag = "btn"
        Me.lciBtnProximo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnProximo.TextVisible = False
        '
        'espacoEsquerdo
        '
        Me.espacoEsquerdo.AllowHotTrack = False
        Me.espacoEsquerdo.Location = New System.Drawing.Point(0, 65)
        Me.espacoEsquerdo.MinSize = New System.Drawing.Size(104, 24)
        Me.espacoEsquerdo.Name = "espacoEsquerdo"
        Me.espacoEsquerdo.Size = New System.Drawing.Size(441, 49)
        Me.espacoEsquerdo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.espacoEsquerdo.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(581, 65)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(443, 49)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnCima
        '
        Me.lciBtnCima.Control = Me.btnCima
        Me.lciBtnCima.Location = New System.Drawing.Point(964, 134)
        Me.lciBtnCima.MaxSize = New System.Drawing.Size(60, 50)
        Me.lciBtnCima.MinSize = New System.Drawing.Size(60, 50)
        Me.lciBtnCima.Name = "lciBtnCima"
        Me.lciBtnCima.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnCima.Size = New System.Drawing.Size(60, 50)
        Me.lciBtnCima.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnCima.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnCima.TextVisible = False
        '
        'lciBtnBaixo
        '
        Me.lciBtnBaixo.Control = Me.SimpleButton2
        Me.lciBtnBaixo.Location = New System.Drawing.Point(964, 184)
        Me.lciBtnBaixo.MaxSize = New System.Drawing.Size(60, 50)
        Me.lciBtnBaixo.MinSize = New System.Drawing.Size(60, 50)
        Me.lciBtnBaixo.Name = "lciBtnBaixo"
        Me.lciBtnBaixo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 20, 0)
        Me.lciBtnBaixo.Size = New System.Drawing.Size(60, 50)
        Me.lciBtnBaixo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnBaixo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnBaixo.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(964, 114)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(60, 20)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(60, 20)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(60, 20)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(964, 234)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(60, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(60, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(60, 324)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'frm_combo_montagem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_combo_montagem"
        Me.ShowInTaskbar = False
        Me.Text = "frm_combo_montagem"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.pcObs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDescricaoGrupos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciObservacaoNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnAnterior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnProximo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEsquerdo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnCima, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnBaixo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlProdutos As DevExpress.XtraGrid.GridControl
    Friend WithEvents lciGrid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tvProdutos As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents descricao As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents qtd As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents btnMenos As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents btnMais As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents btnProximo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnProximo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnAnterior As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnAnterior As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblDescricao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciDescricaoGrupos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcObs As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lciObservacaoNew As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents espacoEsquerdo As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCima As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnCima As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnBaixo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Private WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
