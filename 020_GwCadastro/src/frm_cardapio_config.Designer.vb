<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_cardapio_config
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cardapio_config))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFechar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.pieLogo = New DevExpress.XtraEditors.PictureEdit()
        Me.cboSetorCardapio = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtRazao = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciSetorCardapio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLogo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciRazaoSocial = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.pieLogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSetorCardapio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRazao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSetorCardapio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRazaoSocial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarButtonItem1, Me.btnFechar})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 3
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
        Me.RibbonControl1.Size = New System.Drawing.Size(499, 93)
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        Me.RibbonControl1.Visible = False
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Gravar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'btnFechar
        '
        Me.btnFechar.Caption = "Fechar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnFechar.Id = 2
        Me.btnFechar.ImageOptions.Image = CType(resources.GetObject("btnFechar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFechar.ImageOptions.LargeImage = CType(resources.GetObject("btnFechar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFechar.Name = "btnFechar"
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
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnFechar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.pieLogo)
        Me.LayoutControl1.Controls.Add(Me.cboSetorCardapio)
        Me.LayoutControl1.Controls.Add(Me.txtRazao)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 93)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(554, 421, 650, 400)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(499, 589)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'pieLogo
        '
        Me.pieLogo.Location = New System.Drawing.Point(287, 28)
        Me.pieLogo.MaximumSize = New System.Drawing.Size(170, 170)
        Me.pieLogo.MenuManager = Me.RibbonControl1
        Me.pieLogo.MinimumSize = New System.Drawing.Size(170, 170)
        Me.pieLogo.Name = "pieLogo"
        Me.pieLogo.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.pieLogo.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.pieLogo.Size = New System.Drawing.Size(170, 170)
        Me.pieLogo.StyleController = Me.LayoutControl1
        Me.pieLogo.TabIndex = 5
        '
        'cboSetorCardapio
        '
        Me.cboSetorCardapio.Location = New System.Drawing.Point(10, 35)
        Me.cboSetorCardapio.MenuManager = Me.RibbonControl1
        Me.cboSetorCardapio.Name = "cboSetorCardapio"
        Me.cboSetorCardapio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSetorCardapio.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboSetorCardapio.Properties.HighlightedItemStyle = DevExpress.XtraEditors.HighlightStyle.Skinned
        Me.cboSetorCardapio.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboSetorCardapio.Size = New System.Drawing.Size(257, 20)
        Me.cboSetorCardapio.StyleController = Me.LayoutControl1
        Me.cboSetorCardapio.TabIndex = 4
        Me.cboSetorCardapio.TabStop = False
        '
        'txtRazao
        '
        Me.txtRazao.Location = New System.Drawing.Point(10, 100)
        Me.txtRazao.MenuManager = Me.RibbonControl1
        Me.txtRazao.Name = "txtRazao"
        Me.txtRazao.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRazao.Size = New System.Drawing.Size(257, 20)
        Me.txtRazao.StyleController = Me.LayoutControl1
        Me.txtRazao.TabIndex = 6
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AppearanceGroup.BackColor = System.Drawing.Color.White
        Me.LayoutControlGroup1.AppearanceGroup.Options.UseBackColor = True
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.lciSetorCardapio, Me.lciLogo, Me.lciRazaoSocial, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.SimpleSeparator1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(499, 589)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.AppearanceItemCaption.BorderColor = System.Drawing.Color.Black
        Me.EmptySpaceItem1.AppearanceItemCaption.Options.UseBorderColor = True
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 210)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(499, 379)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciSetorCardapio
        '
        Me.lciSetorCardapio.Control = Me.cboSetorCardapio
        Me.lciSetorCardapio.Location = New System.Drawing.Point(0, 0)
        Me.lciSetorCardapio.Name = "lciSetorCardapio"
        Me.lciSetorCardapio.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.lciSetorCardapio.Size = New System.Drawing.Size(277, 65)
        Me.lciSetorCardapio.Text = "Setor Cardápio"
        Me.lciSetorCardapio.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciSetorCardapio.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSetorCardapio.TextSize = New System.Drawing.Size(50, 20)
        Me.lciSetorCardapio.TextToControlDistance = 5
        Me.lciSetorCardapio.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciLogo
        '
        Me.lciLogo.Control = Me.pieLogo
        Me.lciLogo.Location = New System.Drawing.Point(277, 0)
        Me.lciLogo.MaxSize = New System.Drawing.Size(190, 208)
        Me.lciLogo.MinSize = New System.Drawing.Size(190, 208)
        Me.lciLogo.Name = "lciLogo"
        Me.lciLogo.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.lciLogo.Size = New System.Drawing.Size(190, 208)
        Me.lciLogo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLogo.Text = "Logo "
        Me.lciLogo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciLogo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciLogo.TextSize = New System.Drawing.Size(26, 13)
        Me.lciLogo.TextToControlDistance = 5
        '
        'lciRazaoSocial
        '
        Me.lciRazaoSocial.Control = Me.txtRazao
        Me.lciRazaoSocial.Location = New System.Drawing.Point(0, 65)
        Me.lciRazaoSocial.Name = "lciRazaoSocial"
        Me.lciRazaoSocial.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.lciRazaoSocial.Size = New System.Drawing.Size(277, 65)
        Me.lciRazaoSocial.Text = "Razão Social"
        Me.lciRazaoSocial.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciRazaoSocial.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciRazaoSocial.TextSize = New System.Drawing.Size(50, 20)
        Me.lciRazaoSocial.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 130)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(277, 78)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(467, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(32, 208)
        Me.EmptySpaceItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 208)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(499, 2)
        '
        'frm_cardapio_config
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(499, 682)
        Me.ControlBox = False
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimizeBox = False
        Me.Name = "frm_cardapio_config"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Config Cardápio Digital Mesa"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.pieLogo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSetorCardapio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRazao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSetorCardapio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRazaoSocial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFechar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents pieLogo As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents cboSetorCardapio As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtRazao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciLogo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciRazaoSocial As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Public WithEvents lciSetorCardapio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
End Class
