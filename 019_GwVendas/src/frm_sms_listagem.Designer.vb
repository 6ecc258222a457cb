Imports DevExpress.XtraBars.Ribbon

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_sms_listagem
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_sms_listagem))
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
        Me.nome_completo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.ddd = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.telefone = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.previa_movimento = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnSmsEnviar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.grdControlSms = New DevExpress.XtraGrid.GridControl()
        Me.tvSms = New DevExpress.XtraGrid.Views.Tile.TileView()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlSms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvSms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'nome_completo
        '
        Me.nome_completo.FieldName = "nome_completo"
        Me.nome_completo.Name = "nome_completo"
        Me.nome_completo.Visible = True
        Me.nome_completo.VisibleIndex = 0
        '
        'ddd
        '
        Me.ddd.FieldName = "ddd"
        Me.ddd.Name = "ddd"
        Me.ddd.Visible = True
        Me.ddd.VisibleIndex = 1
        '
        'telefone
        '
        Me.telefone.FieldName = "telefone"
        Me.telefone.Name = "telefone"
        Me.telefone.Visible = True
        Me.telefone.VisibleIndex = 2
        '
        'previa_movimento
        '
        Me.previa_movimento.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.previa_movimento.FieldName = "previa_movimento"
        Me.previa_movimento.Name = "previa_movimento"
        Me.previa_movimento.Visible = True
        Me.previa_movimento.VisibleIndex = 3
        '
        'FormAssistant1
        '
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnSmsEnviar, Me.btnVoltar, Me.lblEmpresa})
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
        Me.RibbonControl1.Size = New System.Drawing.Size(588, 94)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnSmsEnviar
        '
        Me.btnSmsEnviar.Caption = "Enviar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sms(F5)"
        Me.btnSmsEnviar.Id = 1
        Me.btnSmsEnviar.ImageOptions.LargeImage = My.Resources.Resources.sms40x40
        Me.btnSmsEnviar.Name = "btnSmsEnviar"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Id = 2
        Me.btnVoltar.ImageOptions.LargeImage = My.Resources.Resources.Voltar40x40
        Me.btnVoltar.Name = "btnVoltar"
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
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnSmsEnviar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 525)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(588, 28)
        '
        'grdControlSms
        '
        Me.grdControlSms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlSms.Location = New System.Drawing.Point(0, 94)
        Me.grdControlSms.MainView = Me.tvSms
        Me.grdControlSms.MenuManager = Me.RibbonControl1
        Me.grdControlSms.Name = "grdControlSms"
        Me.grdControlSms.Size = New System.Drawing.Size(588, 431)
        Me.grdControlSms.TabIndex = 2
        Me.grdControlSms.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvSms})
        '
        'tvSms
        '
        Me.tvSms.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.nome_completo, Me.ddd, Me.telefone, Me.previa_movimento})
        Me.tvSms.ColumnSet.CheckedColumn = Me.previa_movimento
        Me.tvSms.GridControl = Me.grdControlSms
        Me.tvSms.Name = "tvSms"
        Me.tvSms.OptionsTiles.ItemSize = New System.Drawing.Size(248, 70)
        Me.tvSms.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.tvSms.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        TableColumnDefinition1.Length.Value = 39.0R
        TableColumnDefinition2.Length.Value = 152.0R
        TableColumnDefinition3.Length.Value = 33.0R
        Me.tvSms.TileColumns.Add(TableColumnDefinition1)
        Me.tvSms.TileColumns.Add(TableColumnDefinition2)
        Me.tvSms.TileColumns.Add(TableColumnDefinition3)
        TableRowDefinition1.Length.Value = 35.0R
        TableRowDefinition2.Length.Value = 69.0R
        Me.tvSms.TileRows.Add(TableRowDefinition1)
        Me.tvSms.TileRows.Add(TableRowDefinition2)
        TableSpan1.ColumnSpan = 3
        Me.tvSms.TileSpans.Add(TableSpan1)
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.nome_completo
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement1.Text = "nome_completo"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Column = Me.ddd
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement2.RowIndex = 1
        TileViewItemElement2.Text = "ddd"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement3.Appearance.Normal.Options.UseFont = True
        TileViewItemElement3.Column = Me.telefone
        TileViewItemElement3.ColumnIndex = 1
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement3.RowIndex = 1
        TileViewItemElement3.Text = "telefone"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement4.Column = Me.previa_movimento
        TileViewItemElement4.ColumnIndex = 2
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement4.RowIndex = 1
        TileViewItemElement4.Text = "previa_movimento"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.TextVisible = False
        Me.tvSms.TileTemplate.Add(TileViewItemElement1)
        Me.tvSms.TileTemplate.Add(TileViewItemElement2)
        Me.tvSms.TileTemplate.Add(TileViewItemElement3)
        Me.tvSms.TileTemplate.Add(TileViewItemElement4)
        '
        'frm_sms_listagem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(588, 553)
        Me.ControlBox = False
        Me.Controls.Add(Me.grdControlSms)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_sms_listagem"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sms"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlSms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvSms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents btnSmsEnviar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents grdControlSms As DevExpress.XtraGrid.GridControl
    Friend WithEvents tvSms As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents nome_completo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents ddd As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents telefone As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents previa_movimento As DevExpress.XtraGrid.Columns.TileViewColumn
End Class
