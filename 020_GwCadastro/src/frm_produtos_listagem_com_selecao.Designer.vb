<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_produtos_listagem_com_selecao
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_produtos_listagem_com_selecao))
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition4 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.codigo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.descricao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.valor_venda = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.und_venda = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.excluido = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnConfirmar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHabilitarTodos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDesabilitarTodos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFechar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.tvProdutos = New DevExpress.XtraGrid.Views.Tile.TileView()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'codigo
        '
        Me.codigo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.codigo.FieldName = "codigo"
        Me.codigo.Name = "codigo"
        Me.codigo.Visible = True
        Me.codigo.VisibleIndex = 0
        '
        'descricao
        '
        Me.descricao.FieldName = "descricao"
        Me.descricao.Name = "descricao"
        Me.descricao.Visible = True
        Me.descricao.VisibleIndex = 1
        '
        'valor_venda
        '
        Me.valor_venda.DisplayFormat.FormatString = "{0:c2}"
        Me.valor_venda.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valor_venda.FieldName = "valor_venda"
        Me.valor_venda.Name = "valor_venda"
        Me.valor_venda.Visible = True
        Me.valor_venda.VisibleIndex = 2
        '
        'und_venda
        '
        Me.und_venda.FieldName = "und_venda"
        Me.und_venda.Name = "und_venda"
        Me.und_venda.Visible = True
        Me.und_venda.VisibleIndex = 3
        '
        'excluido
        '
        Me.excluido.FieldName = "excluido"
        Me.excluido.Name = "excluido"
        Me.excluido.Visible = True
        Me.excluido.VisibleIndex = 4
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnConfirmar, Me.btnHabilitarTodos, Me.btnDesabilitarTodos, Me.btnFechar})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 5
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.[Show]
        Me.RibbonControl1.ShowQatLocationSelector = False
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(610, 77)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnConfirmar
        '
        Me.btnConfirmar.Caption = "Confirmar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnConfirmar.Id = 1
        Me.btnConfirmar.ImageOptions.Image = CType(resources.GetObject("btnConfirmar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnConfirmar.ImageOptions.LargeImage = CType(resources.GetObject("btnConfirmar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnConfirmar.Name = "btnConfirmar"
        '
        'btnHabilitarTodos
        '
        Me.btnHabilitarTodos.Caption = "Habilitar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todos(F6)"
        Me.btnHabilitarTodos.Id = 2
        Me.btnHabilitarTodos.ImageOptions.Image = CType(resources.GetObject("btnHabilitarTodos.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHabilitarTodos.ImageOptions.LargeImage = CType(resources.GetObject("btnHabilitarTodos.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnHabilitarTodos.Name = "btnHabilitarTodos"
        '
        'btnDesabilitarTodos
        '
        Me.btnDesabilitarTodos.Caption = "Desabilitar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todos(F7)"
        Me.btnDesabilitarTodos.Id = 3
        Me.btnDesabilitarTodos.ImageOptions.Image = CType(resources.GetObject("btnDesabilitarTodos.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDesabilitarTodos.ImageOptions.LargeImage = CType(resources.GetObject("btnDesabilitarTodos.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDesabilitarTodos.Name = "btnDesabilitarTodos"
        '
        'btnFechar
        '
        Me.btnFechar.Caption = "Fechar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnFechar.Id = 4
        Me.btnFechar.ImageOptions.Image = CType(resources.GetObject("btnFechar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFechar.ImageOptions.LargeImage = CType(resources.GetObject("btnFechar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFechar.Name = "btnFechar"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnConfirmar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnHabilitarTodos)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnDesabilitarTodos)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnFechar)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 635)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(610, 27)
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlProdutos.Location = New System.Drawing.Point(0, 77)
        Me.grdControlProdutos.MainView = Me.tvProdutos
        Me.grdControlProdutos.MenuManager = Me.RibbonControl1
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(610, 558)
        Me.grdControlProdutos.TabIndex = 2
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvProdutos})
        '
        'tvProdutos
        '
        Me.tvProdutos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.codigo, Me.descricao, Me.valor_venda, Me.und_venda, Me.excluido})
        Me.tvProdutos.ColumnSet.CheckedColumn = Me.excluido
        Me.tvProdutos.GridControl = Me.grdControlProdutos
        Me.tvProdutos.Name = "tvProdutos"
        Me.tvProdutos.OptionsFind.AlwaysVisible = True
        Me.tvProdutos.OptionsFind.FindNullPrompt = "Informe o crtério da Procura"
        Me.tvProdutos.OptionsTiles.ItemSize = New System.Drawing.Size(408, 50)
        Me.tvProdutos.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.tvProdutos.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        TableColumnDefinition1.Length.Value = 45.0R
        TableColumnDefinition2.Length.Value = 196.0R
        TableColumnDefinition3.Length.Value = 92.0R
        TableColumnDefinition4.Length.Value = 51.0R
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition1)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition2)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition3)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition4)
        TableRowDefinition1.Length.Value = 64.0R
        Me.tvProdutos.TileRows.Add(TableRowDefinition1)
        TileViewItemElement1.Column = Me.codigo
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement1.Text = "codigo"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Column = Me.descricao
        TileViewItemElement2.ColumnIndex = 1
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement2.Text = "descricao"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement3.Appearance.Normal.Options.UseFont = True
        TileViewItemElement3.Column = Me.valor_venda
        TileViewItemElement3.ColumnIndex = 2
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement3.Text = "valor_venda"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement4.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement4.Appearance.Normal.Options.UseFont = True
        TileViewItemElement4.Column = Me.und_venda
        TileViewItemElement4.ColumnIndex = 3
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement4.Text = "und_venda"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.Column = Me.excluido
        TileViewItemElement5.ColumnIndex = 1
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement5.Text = "excluido"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement5.TextVisible = False
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement1)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement2)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement3)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement4)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement5)
        '
        'frm_produtos_listagem_com_selecao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(610, 662)
        Me.ControlBox = False
        Me.Controls.Add(Me.grdControlProdutos)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_produtos_listagem_com_selecao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listagem de Produtos"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents btnConfirmar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHabilitarTodos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDesabilitarTodos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFechar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grdControlProdutos As DevExpress.XtraGrid.GridControl
    Friend WithEvents tvProdutos As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents codigo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents descricao As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents valor_venda As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents und_venda As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents excluido As DevExpress.XtraGrid.Columns.TileViewColumn
End Class
