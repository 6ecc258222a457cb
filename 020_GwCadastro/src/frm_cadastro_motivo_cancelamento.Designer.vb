<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_cadastro_motivo_cancelamento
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_motivo_cancelamento))
        Dim resource As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim TileColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TileRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.id = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.motivo_cancelamento = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.ordenacao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.btn = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFechar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExluir = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlMotivos = New DevExpress.XtraGrid.GridControl()
        Me.tlvMotivos = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.txtMotivo = New DevExpress.XtraEditors.TextEdit()
        Me.lcg = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciMotivoCancelamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.grdControlMotivos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlvMotivos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMotivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMotivoCancelamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'id
        '
        Me.id.Caption = "id"
        Me.id.FieldName = "id"
        Me.id.Name = "id"
        Me.id.Visible = True
        Me.id.VisibleIndex = 1
        '
        'motivo_cancelamento
        '
        Me.motivo_cancelamento.Caption = "motivo_cancelamento"
        Me.motivo_cancelamento.FieldName = "motivo_cancelamento"
        Me.motivo_cancelamento.Name = "motivo_cancelamento"
        Me.motivo_cancelamento.Visible = True
        Me.motivo_cancelamento.VisibleIndex = 0
        '
        'ordenacao
        '
        Me.ordenacao.Caption = "Ordem"
        Me.ordenacao.FieldName = "ordenacao"
        Me.ordenacao.Name = "ordenacao"
        Me.ordenacao.Visible = True
        Me.ordenacao.VisibleIndex = 2
        '
        'btn
        '
        Me.btn.Caption = "btn"
        Me.btn.FieldName = "btn"
        Me.btn.ImageOptions.Image = CType(resources.GetObject("btn.ImageOptions.Image"), System.Drawing.Image)
        Me.btn.Name = "btn"
        Me.btn.Visible = True
        Me.btn.VisibleIndex = 3
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnGravar, Me.btnNovo, Me.btnFechar, Me.BarButtonItem1, Me.btnExluir})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 6
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.ShowQatLocationSelector = False
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(684, 93)
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        Me.RibbonControl1.TransparentEditorsMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Gravar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGravar.Id = 1
        Me.btnGravar.ImageOptions.Image = CType(resources.GetObject("btnGravar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGravar.ImageOptions.LargeImage = CType(resources.GetObject("btnGravar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnGravar.Name = "btnGravar"
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btnNovo.Id = 2
        Me.btnNovo.ImageOptions.Image = CType(resources.GetObject("btnNovo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNovo.ImageOptions.LargeImage = CType(resources.GetObject("btnNovo.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'btnFechar
        '
        Me.btnFechar.Caption = "Fechar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(ESC)"
        Me.btnFechar.Id = 3
        Me.btnFechar.ImageOptions.Image = CType(resources.GetObject("btnFechar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFechar.ImageOptions.LargeImage = CType(resources.GetObject("btnFechar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFechar.Name = "btnFechar"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Id = 4
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'btnExluir
        '
        Me.btnExluir.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(DELETE)"
        Me.btnExluir.Id = 5
        Me.btnExluir.ImageOptions.Image = CType(resources.GetObject("btnExluir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExluir.ImageOptions.LargeImage = CType(resources.GetObject("btnExluir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnExluir.Name = "btnExluir"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2, Me.RibbonPageGroup1, Me.RibbonPageGroup4, Me.RibbonPageGroup3})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnNovo)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnGravar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnExluir)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnFechar)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.grdControlMotivos)
        Me.LayoutControl1.Controls.Add(Me.txtMotivo)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 93)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.lcg
        Me.LayoutControl1.Size = New System.Drawing.Size(684, 668)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'grdControlMotivos
        '
        Me.grdControlMotivos.AllowDrop = True
        Me.grdControlMotivos.EmbeddedNavigator.AllowDrop = True
        Me.grdControlMotivos.Location = New System.Drawing.Point(5, 57)
        Me.grdControlMotivos.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdControlMotivos.MainView = Me.tlvMotivos
        Me.grdControlMotivos.MenuManager = Me.RibbonControl1
        Me.grdControlMotivos.Name = "grdControlMotivos"
        Me.grdControlMotivos.Size = New System.Drawing.Size(674, 606)
        Me.grdControlMotivos.TabIndex = 5
        Me.grdControlMotivos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tlvMotivos})
        '
        'tlvMotivos
        '
        Me.tlvMotivos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tlvMotivos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.motivo_cancelamento, Me.id, Me.ordenacao, Me.btn})
        Me.tlvMotivos.ContextButtonOptions.AnimationType = DevExpress.Utils.ContextAnimationType.SequenceAnimation
        Me.tlvMotivos.ContextButtonOptions.BottomPanelPadding = New System.Windows.Forms.Padding(10)
        resource.AlignmentOptions.Panel = DevExpress.Utils.ContextItemPanel.Right
        resource.AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Near
        resource.Id = New System.Guid("4d019a68-812d-4427-b444-d2c212db50dd")
        resource.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        resource.Name = "btn"
        resource.Visibility = DevExpress.Utils.ContextItemVisibility.Visible
        Me.tlvMotivos.ContextButtons.Add(resource)
        Me.tlvMotivos.GridControl = Me.grdControlMotivos
        Me.tlvMotivos.Name = "tlvMotivos"
        Me.tlvMotivos.OptionsDragDrop.AllowDrag = True
        Me.tlvMotivos.OptionsTiles.AllowItemHover = True
        Me.tlvMotivos.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(10)
        Me.tlvMotivos.OptionsTiles.IndentBetweenGroups = 0
        Me.tlvMotivos.OptionsTiles.IndentBetweenItems = 0
        Me.tlvMotivos.OptionsTiles.ItemSize = New System.Drawing.Size(390, 50)
        Me.tlvMotivos.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.tlvMotivos.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tlvMotivos.OptionsTiles.Padding = New System.Windows.Forms.Padding(20)
        Me.tlvMotivos.OptionsTiles.RowCount = 0
        Me.tlvMotivos.OptionsTiles.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollBar
        TileColumnDefinition1.Length.Value = 315.0R
        Me.tlvMotivos.TileColumns.Add(TileColumnDefinition1)
        TileRowDefinition1.Length.Value = 15.0R
        Me.tlvMotivos.TileRows.Add(TileRowDefinition1)
        TileViewItemElement1.Column = Me.id
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.Text = "id"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement1.TextVisible = False
        TileViewItemElement2.Appearance.Hovered.BorderColor = System.Drawing.Color.Silver
        TileViewItemElement2.Appearance.Hovered.Options.UseBorderColor = True
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Column = Me.motivo_cancelamento
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement2.Text = "motivo_cancelamento"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.Column = Me.ordenacao
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement3.Text = "ordenacao"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.Manual
        TileViewItemElement3.TextLocation = New System.Drawing.Point(0, 20)
        Me.tlvMotivos.TileTemplate.Add(TileViewItemElement1)
        Me.tlvMotivos.TileTemplate.Add(TileViewItemElement2)
        Me.tlvMotivos.TileTemplate.Add(TileViewItemElement3)
        '
        'txtMotivo
        '
        Me.txtMotivo.Location = New System.Drawing.Point(8, 24)
        Me.txtMotivo.MenuManager = Me.RibbonControl1
        Me.txtMotivo.Name = "txtMotivo"
        Me.txtMotivo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotivo.Properties.Appearance.Options.UseFont = True
        Me.txtMotivo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMotivo.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotivo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMotivo.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtMotivo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMotivo.Properties.MaxLength = 99
        Me.txtMotivo.Size = New System.Drawing.Size(668, 26)
        Me.txtMotivo.StyleController = Me.LayoutControl1
        Me.txtMotivo.TabIndex = 4
        '
        'lcg
        '
        Me.lcg.AppearanceGroup.BackColor = System.Drawing.Color.White
        Me.lcg.AppearanceGroup.Options.UseBackColor = True
        Me.lcg.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcg.GroupBordersVisible = False
        Me.lcg.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciMotivoCancelamento, Me.LayoutControlItem2})
        Me.lcg.Name = "lcg"
        Me.lcg.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.lcg.Size = New System.Drawing.Size(684, 668)
        Me.lcg.TextVisible = False
        '
        'lciMotivoCancelamento
        '
        Me.lciMotivoCancelamento.Control = Me.txtMotivo
        Me.lciMotivoCancelamento.Location = New System.Drawing.Point(0, 0)
        Me.lciMotivoCancelamento.Name = "lciMotivoCancelamento"
        Me.lciMotivoCancelamento.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.lciMotivoCancelamento.Size = New System.Drawing.Size(678, 52)
        Me.lciMotivoCancelamento.Text = "Motivo Cancelameto (max. 99 caracteres)"
        Me.lciMotivoCancelamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciMotivoCancelamento.TextSize = New System.Drawing.Size(201, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.grdControlMotivos
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 52)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(678, 610)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'frm_cadastro_motivo_cancelamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 761)
        Me.ControlBox = False
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_cadastro_motivo_cancelamento"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro Motivo Cancelamento"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.grdControlMotivos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlvMotivos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMotivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMotivoCancelamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFechar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents grdControlMotivos As DevExpress.XtraGrid.GridControl
    Friend WithEvents txtMotivo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcg As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciMotivoCancelamento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tlvMotivos As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents motivo_cancelamento As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents id As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ordenacao As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents btn As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents btnExluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
