<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_cardapio_digital
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cardapio_digital))
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement6 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement7 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement8 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement9 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement10 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.menu = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.OrdenacaoMenu = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.check = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.subMenu = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.OrdenacaoSubmenu = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.CaminhoImagem = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.id = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.col_check = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControl5 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlSubMenu = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSubMenu = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cboMenu = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.tvControlMenu = New DevExpress.XtraGrid.GridControl()
        Me.tvViewMenu = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.tvControlSubMenu = New DevExpress.XtraGrid.GridControl()
        Me.tvSubMenu = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMeio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RibbonControl2 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LayoutControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl5.SuspendLayout()
        CType(Me.grdControlSubMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSubMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMenu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.tvControlMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvViewMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvControlSubMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvSubMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMeio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'menu
        '
        resources.ApplyResources(Me.menu, "menu")
        Me.menu.FieldName = "menu"
        Me.menu.Name = "menu"
        '
        'OrdenacaoMenu
        '
        resources.ApplyResources(Me.OrdenacaoMenu, "OrdenacaoMenu")
        Me.OrdenacaoMenu.FieldName = "ordenacao_menu"
        Me.OrdenacaoMenu.Name = "OrdenacaoMenu"
        Me.OrdenacaoMenu.OptionsColumn.ShowCaption = True
        '
        'check
        '
        resources.ApplyResources(Me.check, "check")
        Me.check.FieldName = "check"
        Me.check.Name = "check"
        Me.check.OptionsFilter.ImmediateUpdatePopupDateFilterOnCheck = DevExpress.Utils.DefaultBoolean.[True]
        '
        'subMenu
        '
        Me.subMenu.AppearanceCell.BackColor = CType(resources.GetObject("subMenu.AppearanceCell.BackColor"), System.Drawing.Color)
        Me.subMenu.AppearanceCell.Options.UseBackColor = True
        Me.subMenu.AppearanceHeader.BackColor = CType(resources.GetObject("subMenu.AppearanceHeader.BackColor"), System.Drawing.Color)
        Me.subMenu.AppearanceHeader.Font = CType(resources.GetObject("subMenu.AppearanceHeader.Font"), System.Drawing.Font)
        Me.subMenu.AppearanceHeader.Options.UseBackColor = True
        Me.subMenu.AppearanceHeader.Options.UseFont = True
        resources.ApplyResources(Me.subMenu, "subMenu")
        Me.subMenu.FieldName = "submenu"
        Me.subMenu.Name = "subMenu"
        '
        'OrdenacaoSubmenu
        '
        resources.ApplyResources(Me.OrdenacaoSubmenu, "OrdenacaoSubmenu")
        Me.OrdenacaoSubmenu.FieldName = "ordenacao_submenu"
        Me.OrdenacaoSubmenu.Name = "OrdenacaoSubmenu"
        Me.OrdenacaoSubmenu.OptionsColumn.ShowCaption = True
        '
        'CaminhoImagem
        '
        resources.ApplyResources(Me.CaminhoImagem, "CaminhoImagem")
        Me.CaminhoImagem.FieldName = "img_submenu"
        Me.CaminhoImagem.Name = "CaminhoImagem"
        '
        'id
        '
        resources.ApplyResources(Me.id, "id")
        Me.id.FieldName = "id"
        Me.id.ImageOptions.Alignment = CType(resources.GetObject("id.ImageOptions.Alignment"), System.Drawing.StringAlignment)
        Me.id.Name = "id"
        '
        'col_check
        '
        resources.ApplyResources(Me.col_check, "col_check")
        Me.col_check.FieldName = "check"
        Me.col_check.Name = "col_check"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.BackColor = System.Drawing.Color.White
        Me.LayoutControl1.Controls.Add(Me.LayoutControl5)
        Me.LayoutControl1.Controls.Add(Me.LayoutControl2)
        resources.ApplyResources(Me.LayoutControl1, "LayoutControl1")
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(879, 418, 650, 400)
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        '
        'LayoutControl5
        '
        Me.LayoutControl5.Controls.Add(Me.grdControlSubMenu)
        Me.LayoutControl5.Controls.Add(Me.cboMenu)
        resources.ApplyResources(Me.LayoutControl5, "LayoutControl5")
        Me.LayoutControl5.Name = "LayoutControl5"
        Me.LayoutControl5.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1069, 35, 650, 400)
        Me.LayoutControl5.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl5.Root = Me.LayoutControlGroup4
        '
        'grdControlSubMenu
        '
        Me.grdControlSubMenu.AllowDrop = True
        resources.ApplyResources(Me.grdControlSubMenu, "grdControlSubMenu")
        Me.grdControlSubMenu.MainView = Me.grdViewSubMenu
        Me.grdControlSubMenu.Name = "grdControlSubMenu"
        Me.grdControlSubMenu.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSubMenu})
        '
        'grdViewSubMenu
        '
        Me.grdViewSubMenu.GridControl = Me.grdControlSubMenu
        Me.grdViewSubMenu.Name = "grdViewSubMenu"
        Me.grdViewSubMenu.OptionsView.ShowGroupPanel = False
        '
        'cboMenu
        '
        resources.ApplyResources(Me.cboMenu, "cboMenu")
        Me.cboMenu.Name = "cboMenu"
        Me.cboMenu.Properties.AppearanceFocused.BackColor = CType(resources.GetObject("cboMenu.Properties.AppearanceFocused.BackColor"), System.Drawing.Color)
        Me.cboMenu.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboMenu.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup4.GroupBordersVisible = False
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.EmptySpaceItem1, Me.LayoutControlItem11})
        Me.LayoutControlGroup4.Name = "Root"
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(1020, 304)
        Me.LayoutControlGroup4.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.grdControlSubMenu
        Me.LayoutControlItem10.Location = New System.Drawing.Point(165, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(377, 304)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(542, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(478, 304)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.cboMenu
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(165, 304)
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControl2
        '
        Me.LayoutControl2.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.LayoutControl2.Controls.Add(Me.LayoutControl3)
        resources.ApplyResources(Me.LayoutControl2, "LayoutControl2")
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl2.Root = Me.Root
        '
        'LayoutControl3
        '
        Me.LayoutControl3.Appearance.Control.BackColor = CType(resources.GetObject("LayoutControl3.Appearance.Control.BackColor"), System.Drawing.Color)
        Me.LayoutControl3.Appearance.Control.Font = CType(resources.GetObject("LayoutControl3.Appearance.Control.Font"), System.Drawing.Font)
        Me.LayoutControl3.Appearance.Control.Options.UseBackColor = True
        Me.LayoutControl3.Appearance.Control.Options.UseFont = True
        Me.LayoutControl3.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.LayoutControl3.Controls.Add(Me.tvControlMenu)
        Me.LayoutControl3.Controls.Add(Me.tvControlSubMenu)
        resources.ApplyResources(Me.LayoutControl3, "LayoutControl3")
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1051, 215, 650, 400)
        Me.LayoutControl3.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl3.Root = Me.LayoutControlGroup2
        '
        'tvControlMenu
        '
        Me.tvControlMenu.AllowDrop = True
        Me.tvControlMenu.EmbeddedNavigator.Appearance.BackColor = CType(resources.GetObject("tvControlMenu.EmbeddedNavigator.Appearance.BackColor"), System.Drawing.Color)
        Me.tvControlMenu.EmbeddedNavigator.Appearance.Options.UseBackColor = True
        resources.ApplyResources(Me.tvControlMenu, "tvControlMenu")
        Me.tvControlMenu.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.tvControlMenu.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tvControlMenu.MainView = Me.tvViewMenu
        Me.tvControlMenu.Name = "tvControlMenu"
        Me.tvControlMenu.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvViewMenu})
        '
        'tvViewMenu
        '
        Me.tvViewMenu.Appearance.GroupText.Font = CType(resources.GetObject("tvViewMenu.Appearance.GroupText.Font"), System.Drawing.Font)
        Me.tvViewMenu.Appearance.GroupText.Options.UseFont = True
        Me.tvViewMenu.AppearancePrint.Item.Font = CType(resources.GetObject("tvViewMenu.AppearancePrint.Item.Font"), System.Drawing.Font)
        Me.tvViewMenu.AppearancePrint.Item.Options.UseFont = True
        Me.tvViewMenu.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.menu, Me.OrdenacaoMenu, Me.check})
        Me.tvViewMenu.ColumnSet.CheckedColumn = Me.check
        Me.tvViewMenu.GridControl = Me.tvControlMenu
        Me.tvViewMenu.Name = "tvViewMenu"
        Me.tvViewMenu.OptionsDragDrop.AllowDrag = True
        Me.tvViewMenu.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(2)
        Me.tvViewMenu.OptionsTiles.IndentBetweenGroups = 0
        Me.tvViewMenu.OptionsTiles.IndentBetweenItems = 0
        Me.tvViewMenu.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(2)
        Me.tvViewMenu.OptionsTiles.ItemSize = New System.Drawing.Size(150, 150)
        Me.tvViewMenu.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.tvViewMenu.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvViewMenu.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.tvViewMenu.OptionsTiles.RowCount = 0
        Me.tvViewMenu.TileColumns.Add(TableColumnDefinition1)
        TableRowDefinition1.Length.Value = 18.0R
        Me.tvViewMenu.TileRows.Add(TableRowDefinition1)
        TileViewItemElement1.Appearance.Normal.Font = CType(resources.GetObject("resource.Font"), System.Drawing.Font)
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.menu
        resources.ApplyResources(TileViewItemElement1, "TileViewItemElement1")
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileViewItemElement1.TextLocation = New System.Drawing.Point(0, -15)
        TileViewItemElement2.Column = Me.OrdenacaoMenu
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        resources.ApplyResources(TileViewItemElement2, "TileViewItemElement2")
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileViewItemElement3.Column = Me.check
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        resources.ApplyResources(TileViewItemElement3, "TileViewItemElement3")
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.TextVisible = False
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        resources.ApplyResources(TileViewItemElement4, "TileViewItemElement4")
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        Me.tvViewMenu.TileTemplate.Add(TileViewItemElement1)
        Me.tvViewMenu.TileTemplate.Add(TileViewItemElement2)
        Me.tvViewMenu.TileTemplate.Add(TileViewItemElement3)
        Me.tvViewMenu.TileTemplate.Add(TileViewItemElement4)
        '
        'tvControlSubMenu
        '
        resources.ApplyResources(Me.tvControlSubMenu, "tvControlSubMenu")
        Me.tvControlSubMenu.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.tvControlSubMenu.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tvControlSubMenu.MainView = Me.tvSubMenu
        Me.tvControlSubMenu.Name = "tvControlSubMenu"
        Me.tvControlSubMenu.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvSubMenu})
        '
        'tvSubMenu
        '
        Me.tvSubMenu.Appearance.ItemNormal.BackColor = CType(resources.GetObject("tvSubMenu.Appearance.ItemNormal.BackColor"), System.Drawing.Color)
        Me.tvSubMenu.Appearance.ItemNormal.Options.UseBackColor = True
        Me.tvSubMenu.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.tvSubMenu.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.subMenu, Me.OrdenacaoSubmenu, Me.CaminhoImagem, Me.id, Me.col_check})
        Me.tvSubMenu.ColumnSet.CheckedColumn = Me.col_check
        Me.tvSubMenu.GridControl = Me.tvControlSubMenu
        Me.tvSubMenu.Name = "tvSubMenu"
        Me.tvSubMenu.OptionsDragDrop.AllowDrag = True
        Me.tvSubMenu.OptionsTiles.AllowItemHover = True
        Me.tvSubMenu.OptionsTiles.ColumnCount = 5
        Me.tvSubMenu.OptionsTiles.IndentBetweenGroups = 42
        Me.tvSubMenu.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(2)
        Me.tvSubMenu.OptionsTiles.ItemSize = New System.Drawing.Size(180, 181)
        Me.tvSubMenu.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvSubMenu.OptionsTiles.RowCount = 0
        Me.tvSubMenu.OptionsTiles.ShowGroupText = False
        Me.tvSubMenu.OptionsTiles.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
        TableRowDefinition2.Length.Value = 15.0R
        Me.tvSubMenu.TileRows.Add(TableRowDefinition2)
        TileViewItemElement5.Appearance.Normal.BackColor2 = CType(resources.GetObject("resource.BackColor2"), System.Drawing.Color)
        TileViewItemElement5.Appearance.Normal.BorderColor = CType(resources.GetObject("resource.BorderColor"), System.Drawing.Color)
        TileViewItemElement5.Appearance.Normal.Options.UseBorderColor = True
        TileViewItemElement5.Column = Me.subMenu
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement5.StretchHorizontal = True
        resources.ApplyResources(TileViewItemElement5, "TileViewItemElement5")
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileViewItemElement5.TextLocation = New System.Drawing.Point(0, -20)
        TileViewItemElement5.TextVisible = False
        TileViewItemElement6.Column = Me.OrdenacaoSubmenu
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        resources.ApplyResources(TileViewItemElement6, "TileViewItemElement6")
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileViewItemElement6.TextLocation = New System.Drawing.Point(0, -20)
        TileViewItemElement7.Column = Me.CaminhoImagem
        TileViewItemElement7.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement7.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        resources.ApplyResources(TileViewItemElement7, "TileViewItemElement7")
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileViewItemElement7.TextVisible = False
        TileViewItemElement8.Column = Me.id
        TileViewItemElement8.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        resources.ApplyResources(TileViewItemElement8, "TileViewItemElement8")
        TileViewItemElement8.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.TextVisible = False
        TileViewItemElement9.Column = Me.col_check
        resources.ApplyResources(TileViewItemElement9, "TileViewItemElement9")
        TileViewItemElement9.TextVisible = False
        resources.ApplyResources(TileViewItemElement10, "TileViewItemElement10")
        TileViewItemElement10.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        Me.tvSubMenu.TileTemplate.Add(TileViewItemElement5)
        Me.tvSubMenu.TileTemplate.Add(TileViewItemElement6)
        Me.tvSubMenu.TileTemplate.Add(TileViewItemElement7)
        Me.tvSubMenu.TileTemplate.Add(TileViewItemElement8)
        Me.tvSubMenu.TileTemplate.Add(TileViewItemElement9)
        Me.tvSubMenu.TileTemplate.Add(TileViewItemElement10)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4})
        Me.LayoutControlGroup2.Name = "Root"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1014, 567)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.BackColor = CType(resources.GetObject("LayoutControlItem3.AppearanceItemCaption.BackColor"), System.Drawing.Color)
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseBackColor = True
        Me.LayoutControlItem3.Control = Me.tvControlSubMenu
        Me.LayoutControlItem3.Location = New System.Drawing.Point(160, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(854, 567)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.tvControlMenu
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(160, 567)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.Root.Size = New System.Drawing.Size(1014, 567)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.LayoutControl3
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(1014, 567)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AppearanceGroup.BackColor = CType(resources.GetObject("LayoutControlGroup1.AppearanceGroup.BackColor"), System.Drawing.Color)
        Me.LayoutControlGroup1.AppearanceGroup.Options.UseBackColor = True
        Me.LayoutControlGroup1.AppearanceItemCaption.BackColor = CType(resources.GetObject("LayoutControlGroup1.AppearanceItemCaption.BackColor"), System.Drawing.Color)
        Me.LayoutControlGroup1.AppearanceItemCaption.Options.UseBackColor = True
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.lciMeio})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1024, 885)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = CType(resources.GetObject("LayoutControlItem1.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.LayoutControl2
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 308)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1024, 577)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'lciMeio
        '
        Me.lciMeio.Control = Me.LayoutControl5
        Me.lciMeio.Location = New System.Drawing.Point(0, 0)
        Me.lciMeio.Name = "lciMeio"
        Me.lciMeio.Size = New System.Drawing.Size(1024, 308)
        Me.lciMeio.TextSize = New System.Drawing.Size(0, 0)
        Me.lciMeio.TextVisible = False
        '
        'RibbonControl2
        '
        Me.RibbonControl2.ExpandCollapseItem.Id = 0
        Me.RibbonControl2.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl2.ExpandCollapseItem, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4})
        resources.ApplyResources(Me.RibbonControl2, "RibbonControl2")
        Me.RibbonControl2.MaxItemId = 4
        Me.RibbonControl2.Name = "RibbonControl2"
        Me.RibbonControl2.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage2})
        Me.RibbonControl2.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl2.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl2.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl2.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl2.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl2.ShowQatLocationSelector = False
        Me.RibbonControl2.ShowToolbarCustomizeItem = False
        Me.RibbonControl2.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl2.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarButtonItem2
        '
        resources.ApplyResources(Me.BarButtonItem2, "BarButtonItem2")
        Me.BarButtonItem2.Id = 1
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        resources.ApplyResources(Me.BarButtonItem3, "BarButtonItem3")
        Me.BarButtonItem3.Id = 2
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem3.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        resources.ApplyResources(Me.BarButtonItem4, "BarButtonItem4")
        Me.BarButtonItem4.Id = 3
        Me.BarButtonItem4.ImageOptions.Image = CType(resources.GetObject("BarButtonItem4.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem4.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem4.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup4, Me.RibbonPageGroup5, Me.RibbonPageGroup6})
        Me.RibbonPage2.Name = "RibbonPage2"
        resources.ApplyResources(Me.RibbonPage2, "RibbonPage2")
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarButtonItem4)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 0, 0, 0)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(976, 562)
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(72, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(498, 562)
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(46, 13)
        '
        'frm_cardapio_digital
        '
        Me.Appearance.BackColor = CType(resources.GetObject("frm_cardapio_digital.Appearance.BackColor"), System.Drawing.Color)
        Me.Appearance.Options.UseBackColor = True
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_cardapio_digital"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl5.ResumeLayout(False)
        CType(Me.grdControlSubMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSubMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMenu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.tvControlMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvViewMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvControlSubMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvSubMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMeio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents RibbonControl2 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControl3 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlSubMenu As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewSubMenu As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControl5 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciMeio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents tvControlSubMenu As DevExpress.XtraGrid.GridControl
    Friend WithEvents tvSubMenu As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents subMenu As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tvControlMenu As DevExpress.XtraGrid.GridControl
    Friend WithEvents tvViewMenu As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents menu As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents OrdenacaoMenu As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents OrdenacaoSubmenu As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents CaminhoImagem As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents id As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents check As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents col_check As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents cboMenu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
End Class
