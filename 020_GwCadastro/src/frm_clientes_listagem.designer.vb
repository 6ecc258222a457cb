<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_clientes_listagem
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_clientes_listagem))
        Dim ContextButton1 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan1 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.nome_completo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.telefone_completo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.endereco_completo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.id = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.btnConfirmaSelecao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnConfirmar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFechar = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.grupoConfirmar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoFechar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.grdControlCliente = New DevExpress.XtraGrid.GridControl()
        Me.tvCliente = New DevExpress.XtraGrid.Views.Tile.TileView()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvCliente, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'id
        '
        Me.id.FieldName = "id"
        Me.id.Name = "id"
        Me.id.Visible = True
        Me.id.VisibleIndex = 3
        '
        'btnConfirmaSelecao
        '
        Me.btnConfirmaSelecao.FieldName = "btnConfirmaSelecao"
        Me.btnConfirmaSelecao.ImageOptions.Image = CType(resources.GetObject("btnConfirmaSelecao.ImageOptions.Image"), System.Drawing.Image)
        Me.btnConfirmaSelecao.Name = "btnConfirmaSelecao"
        Me.btnConfirmaSelecao.Visible = True
        Me.btnConfirmaSelecao.VisibleIndex = 4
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
        Me.RibbonControl1.Size = New System.Drawing.Size(524, 77)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.[Hidden]
        '
        'btnConfirmar
        '
        Me.btnConfirmar.Caption = "Selecionar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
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
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 572)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(524, 27)
        '
        'grdControlCliente
        '
        Me.grdControlCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlCliente.Location = New System.Drawing.Point(0, 77)
        Me.grdControlCliente.MainView = Me.tvCliente
        Me.grdControlCliente.MenuManager = Me.RibbonControl1
        Me.grdControlCliente.Name = "grdControlCliente"
        Me.grdControlCliente.Size = New System.Drawing.Size(524, 495)
        Me.grdControlCliente.TabIndex = 2
        Me.grdControlCliente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvCliente})
        '
        'tvCliente
        '
        Me.tvCliente.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.nome_completo, Me.telefone_completo, Me.endereco_completo, Me.id, Me.btnConfirmaSelecao})
        ContextButton1.AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Far
        ContextButton1.Id = New System.Guid("3ba7de9c-b8c8-48be-8d24-1c4a3fdc60a7")
        ContextButton1.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ContextButton1.Name = "btnConfirmar"
        ContextButton1.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.tvCliente.ContextButtons.Add(ContextButton1)
        Me.tvCliente.GridControl = Me.grdControlCliente
        Me.tvCliente.Name = "tvCliente"
        Me.tvCliente.OptionsTiles.ItemSize = New System.Drawing.Size(416, 90)
        Me.tvCliente.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.tvCliente.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        TableColumnDefinition1.Length.Value = 254.0R
        TableColumnDefinition2.Length.Value = 107.0R
        TableColumnDefinition3.Length.Value = 31.0R
        Me.tvCliente.TileColumns.Add(TableColumnDefinition1)
        Me.tvCliente.TileColumns.Add(TableColumnDefinition2)
        Me.tvCliente.TileColumns.Add(TableColumnDefinition3)
        TableRowDefinition1.Length.Value = 29.0R
        TableRowDefinition2.Length.Value = 45.0R
        Me.tvCliente.TileRows.Add(TableRowDefinition1)
        Me.tvCliente.TileRows.Add(TableRowDefinition2)
        TableSpan1.ColumnSpan = 3
        TableSpan1.RowIndex = 1
        Me.tvCliente.TileSpans.Add(TableSpan1)
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.nome_completo
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVertical
        TileViewItemElement1.Text = "nome_completo"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Column = Me.telefone_completo
        TileViewItemElement2.ColumnIndex = 1
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVertical
        TileViewItemElement2.Text = "telefone_completo"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement3.Appearance.Normal.Options.UseFont = True
        TileViewItemElement3.Column = Me.endereco_completo
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVertical
        TileViewItemElement3.RowIndex = 1
        TileViewItemElement3.Text = "endereco_completo"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement4.Column = Me.id
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVertical
        TileViewItemElement4.RowIndex = 1
        TileViewItemElement4.Text = "id"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement4.TextVisible = False
        TileViewItemElement5.Column = Me.btnConfirmaSelecao
        TileViewItemElement5.ColumnIndex = 2
        TileViewItemElement5.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScale
        TileViewItemElement5.Text = "btnConfirmaSelecao"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        Me.tvCliente.TileTemplate.Add(TileViewItemElement1)
        Me.tvCliente.TileTemplate.Add(TileViewItemElement2)
        Me.tvCliente.TileTemplate.Add(TileViewItemElement3)
        Me.tvCliente.TileTemplate.Add(TileViewItemElement4)
        Me.tvCliente.TileTemplate.Add(TileViewItemElement5)
        '
        'frm_clientes_listagem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 599)
        Me.ControlBox = False
        Me.Controls.Add(Me.grdControlCliente)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_clientes_listagem"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listagem"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents grupoConfirmar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents btnConfirmar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFechar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoFechar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grdControlCliente As DevExpress.XtraGrid.GridControl
    Friend WithEvents tvCliente As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents nome_completo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents telefone_completo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents endereco_completo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents id As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents btnConfirmaSelecao As DevExpress.XtraGrid.Columns.TileViewColumn
End Class
