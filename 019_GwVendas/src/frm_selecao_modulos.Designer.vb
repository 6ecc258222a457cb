<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_selecao_modulos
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

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_selecao_modulos))
        Me.tlColunaAtalhos = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tlColunaModulos = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tlColunaDescricao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tlColunaImagem = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlModulos = New DevExpress.XtraGrid.GridControl()
        Me.tlViewModulos = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.btnFechar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMenu = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnMenu = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlModulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlViewModulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlColunaAtalhos
        '
        Me.tlColunaAtalhos.Caption = "Atalhos"
        Me.tlColunaAtalhos.FieldName = "Atalhos"
        Me.tlColunaAtalhos.Name = "tlColunaAtalhos"
        Me.tlColunaAtalhos.Visible = True
        Me.tlColunaAtalhos.VisibleIndex = 1
        '
        'tlColunaModulos
        '
        Me.tlColunaModulos.Caption = "Modulos"
        Me.tlColunaModulos.FieldName = "Módulos"
        Me.tlColunaModulos.Name = "tlColunaModulos"
        Me.tlColunaModulos.Visible = True
        Me.tlColunaModulos.VisibleIndex = 0
        '
        'tlColunaDescricao
        '
        Me.tlColunaDescricao.Caption = "Descrição"
        Me.tlColunaDescricao.FieldName = "Descricao"
        Me.tlColunaDescricao.Name = "tlColunaDescricao"
        Me.tlColunaDescricao.Visible = True
        Me.tlColunaDescricao.VisibleIndex = 2
        '
        'tlColunaImagem
        '
        Me.tlColunaImagem.Caption = "Imagem"
        Me.tlColunaImagem.FieldName = "Imagem"
        Me.tlColunaImagem.Name = "tlColunaImagem"
        Me.tlColunaImagem.Visible = True
        Me.tlColunaImagem.VisibleIndex = 3
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.grdControlModulos)
        Me.lcBase.Controls.Add(Me.btnFechar)
        Me.lcBase.Controls.Add(Me.btnMenu)
        Me.lcBase.Controls.Add(Me.PictureEdit1)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 0)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(576, 277, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.LayoutControlGroup1
        Me.lcBase.Size = New System.Drawing.Size(589, 494)
        Me.lcBase.TabIndex = 5
        Me.lcBase.Text = "LayoutControl1"
        '
        'grdControlModulos
        '
        Me.grdControlModulos.Location = New System.Drawing.Point(2, 82)
        Me.grdControlModulos.MainView = Me.tlViewModulos
        Me.grdControlModulos.Name = "grdControlModulos"
        Me.grdControlModulos.Size = New System.Drawing.Size(585, 410)
        Me.grdControlModulos.TabIndex = 10
        Me.grdControlModulos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tlViewModulos})
        '
        'tlViewModulos
        '
        Me.tlViewModulos.Appearance.EmptySpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tlViewModulos.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tlViewModulos.Appearance.ItemFocused.BorderColor = System.Drawing.Color.Transparent
        Me.tlViewModulos.Appearance.ItemFocused.Options.UseBorderColor = True
        Me.tlViewModulos.Appearance.ItemNormal.BackColor = System.Drawing.Color.White
        Me.tlViewModulos.Appearance.ItemNormal.BorderColor = System.Drawing.Color.Transparent
        Me.tlViewModulos.Appearance.ItemNormal.Options.UseBackColor = True
        Me.tlViewModulos.Appearance.ItemNormal.Options.UseBorderColor = True
        Me.tlViewModulos.Appearance.ItemSelected.BackColor = System.Drawing.Color.White
        Me.tlViewModulos.Appearance.ItemSelected.BorderColor = System.Drawing.Color.DodgerBlue
        Me.tlViewModulos.Appearance.ItemSelected.Options.UseBackColor = True
        Me.tlViewModulos.Appearance.ItemSelected.Options.UseBorderColor = True
        Me.tlViewModulos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tlViewModulos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.tlColunaModulos, Me.tlColunaAtalhos, Me.tlColunaDescricao, Me.tlColunaImagem})
        Me.tlViewModulos.FocusBorderColor = System.Drawing.Color.Transparent
        Me.tlViewModulos.GridControl = Me.grdControlModulos
        Me.tlViewModulos.Name = "tlViewModulos"
        Me.tlViewModulos.OptionsTiles.ColumnCount = 2
        Me.tlViewModulos.OptionsTiles.IndentBetweenGroups = 52
        Me.tlViewModulos.OptionsTiles.IndentBetweenItems = 20
        Me.tlViewModulos.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
        Me.tlViewModulos.OptionsTiles.ItemSize = New System.Drawing.Size(248, 75)
        Me.tlViewModulos.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tlViewModulos.OptionsTiles.Padding = New System.Windows.Forms.Padding(15)
        Me.tlViewModulos.OptionsTiles.RowCount = 0
        Me.tlViewModulos.OptionsView.BackgroundColorMode = DevExpress.XtraGrid.Views.Tile.BackgroundColorMode.ItemColor
        Me.tlViewModulos.TileColumns.Add(TableColumnDefinition1)
        Me.tlViewModulos.TileRows.Add(TableRowDefinition1)
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.tlColunaAtalhos
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.Name = "Atalhos"
        TileViewItemElement1.Text = "tlColunaAtalhos"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement1.TextLocation = New System.Drawing.Point(10, 5)
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Column = Me.tlColunaModulos
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement2.Name = "Modulos"
        TileViewItemElement2.Text = "tlColunaModulos"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement2.TextLocation = New System.Drawing.Point(9, 0)
        TileViewItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement3.Appearance.Normal.Options.UseFont = True
        TileViewItemElement3.Column = Me.tlColunaDescricao
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement3.Name = "Descricao"
        TileViewItemElement3.Text = "tlColunaDescricao"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement3.TextLocation = New System.Drawing.Point(10, -5)
        TileViewItemElement4.Column = Me.tlColunaImagem
        TileViewItemElement4.ImageOptions.Image = My.Resources.NewSelecaoModulo01
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScale
        TileViewItemElement4.Name = "Imagem"
        TileViewItemElement4.Text = "tlColunaImagem"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileViewItemElement4.TextVisible = False
        Me.tlViewModulos.TileTemplate.Add(TileViewItemElement1)
        Me.tlViewModulos.TileTemplate.Add(TileViewItemElement2)
        Me.tlViewModulos.TileTemplate.Add(TileViewItemElement3)
        Me.tlViewModulos.TileTemplate.Add(TileViewItemElement4)
        '
        'btnFechar
        '
        Me.btnFechar.Appearance.BackColor = System.Drawing.Color.White
        Me.btnFechar.Appearance.Options.UseBackColor = True
        Me.btnFechar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFechar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFechar.ImageOptions.Image = CType(resources.GetObject("btnFechar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFechar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnFechar.Location = New System.Drawing.Point(519, 15)
        Me.btnFechar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFechar.MaximumSize = New System.Drawing.Size(50, 50)
        Me.btnFechar.MinimumSize = New System.Drawing.Size(50, 50)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnFechar.Size = New System.Drawing.Size(50, 50)
        Me.btnFechar.TabIndex = 9
        '
        'btnMenu
        '
        Me.btnMenu.Appearance.BackColor = System.Drawing.Color.White
        Me.btnMenu.Appearance.Options.UseBackColor = True
        Me.btnMenu.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnMenu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMenu.ImageOptions.Image = CType(resources.GetObject("btnMenu.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMenu.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnMenu.Location = New System.Drawing.Point(20, 15)
        Me.btnMenu.MaximumSize = New System.Drawing.Size(50, 50)
        Me.btnMenu.MinimumSize = New System.Drawing.Size(50, 50)
        Me.btnMenu.Name = "btnMenu"
        Me.btnMenu.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnMenu.Size = New System.Drawing.Size(50, 50)
        Me.btnMenu.TabIndex = 8
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = CType(resources.GetObject("PictureEdit1.EditValue"), Object)
        Me.PictureEdit1.Location = New System.Drawing.Point(194, 12)
        Me.PictureEdit1.MaximumSize = New System.Drawing.Size(200, 0)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Size = New System.Drawing.Size(200, 56)
        Me.PictureEdit1.TabIndex = 6
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.lciBtnFechar, Me.lciBtnMenu})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 10, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(589, 494)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.PictureEdit1
        Me.LayoutControlItem2.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem2.FillControlToClientArea = False
        Me.LayoutControlItem2.Location = New System.Drawing.Point(90, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(24, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(409, 60)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlModulos
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 70)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(589, 414)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.AppearanceItemCaption.BackColor = System.Drawing.Color.Transparent
        Me.EmptySpaceItem1.AppearanceItemCaption.Options.UseBackColor = True
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 60)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(589, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnFechar.FillControlToClientArea = False
        Me.lciBtnFechar.Location = New System.Drawing.Point(499, 0)
        Me.lciBtnFechar.MaxSize = New System.Drawing.Size(90, 0)
        Me.lciBtnFechar.MinSize = New System.Drawing.Size(90, 60)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(90, 60)
        Me.lciBtnFechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'lciBtnMenu
        '
        Me.lciBtnMenu.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lciBtnMenu.AppearanceItemCaption.Options.UseBackColor = True
        Me.lciBtnMenu.Control = Me.btnMenu
        Me.lciBtnMenu.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnMenu.FillControlToClientArea = False
        Me.lciBtnMenu.Location = New System.Drawing.Point(0, 0)
        Me.lciBtnMenu.MaxSize = New System.Drawing.Size(90, 0)
        Me.lciBtnMenu.MinSize = New System.Drawing.Size(90, 60)
        Me.lciBtnMenu.Name = "lciBtnMenu"
        Me.lciBtnMenu.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnMenu.Size = New System.Drawing.Size(90, 60)
        Me.lciBtnMenu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnMenu.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnMenu.TextVisible = False
        '
        'frm_selecao_modulos
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(589, 494)
        Me.Controls.Add(Me.lcBase)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_selecao_modulos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleção de Módulos"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlModulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlViewModulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFechar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMenu As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnMenu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grdControlModulos As DevExpress.XtraGrid.GridControl
    Friend WithEvents tlViewModulos As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents tlColunaModulos As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tlColunaAtalhos As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tlColunaDescricao As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tlColunaImagem As DevExpress.XtraGrid.Columns.TileViewColumn
End Class
