<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cardapio_digital_destaque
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
        Dim rcHeader As DevExpress.XtraBars.Ribbon.RibbonControl
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cardapio_digital_destaque))
        Me.btnFechar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOrdenacao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAtivarDesativar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.grdControlCardapio = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCardapio = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtDescricao = New DevExpress.XtraEditors.MemoEdit()
        Me.cboTipo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.pieImagem = New DevExpress.XtraEditors.PictureEdit()
        Me.txtxTitulo = New DevExpress.XtraEditors.TextEdit()
        Me.spDuracao = New DevExpress.XtraEditors.SpinEdit()
        Me.txtDescricaoProduto = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlSalvo = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSalvo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.btnVideos = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.chkAtivo = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        rcHeader = New DevExpress.XtraBars.Ribbon.RibbonControl()
        CType(rcHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlCardapio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCardapio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTipo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pieImagem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtxTitulo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spDuracao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlSalvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSalvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.chkAtivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rcHeader
        '
        rcHeader.CausesValidation = False
        rcHeader.Enabled = False
        rcHeader.ExpandCollapseItem.Id = 0
        rcHeader.Items.AddRange(New DevExpress.XtraBars.BarItem() {rcHeader.ExpandCollapseItem, Me.btnFechar, Me.BarButtonItem1, Me.btnGravar, Me.btnNovo, Me.btnOrdenacao, Me.btnAtivarDesativar, Me.BarButtonItem2, Me.btnExcluir})
        rcHeader.Location = New System.Drawing.Point(0, 0)
        rcHeader.MaxItemId = 9
        rcHeader.Name = "rcHeader"
        rcHeader.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        rcHeader.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        rcHeader.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        rcHeader.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        rcHeader.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[False]
        rcHeader.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        rcHeader.ShowQatLocationSelector = False
        rcHeader.ShowToolbarCustomizeItem = False
        rcHeader.Size = New System.Drawing.Size(988, 93)
        rcHeader.Toolbar.ShowCustomizeItem = False
        rcHeader.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        rcHeader.TransparentEditorsMode = DevExpress.Utils.DefaultBoolean.[False]
        rcHeader.Visible = False
        '
        'btnFechar
        '
        Me.btnFechar.Caption = "Fechar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(esc)"
        Me.btnFechar.Id = 1
        Me.btnFechar.ImageOptions.Image = CType(resources.GetObject("btnFechar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFechar.ImageOptions.LargeImage = CType(resources.GetObject("btnFechar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFechar.Name = "btnFechar"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Gravar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.BarButtonItem1.Id = 2
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Gravar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGravar.Id = 3
        Me.btnGravar.ImageOptions.Image = CType(resources.GetObject("btnGravar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGravar.ImageOptions.LargeImage = CType(resources.GetObject("btnGravar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnGravar.Name = "btnGravar"
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btnNovo.Id = 4
        Me.btnNovo.ImageOptions.Image = CType(resources.GetObject("btnNovo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNovo.ImageOptions.LargeImage = CType(resources.GetObject("btnNovo.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'btnOrdenacao
        '
        Me.btnOrdenacao.Caption = "Ordenar " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Destaques" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btnOrdenacao.Id = 5
        Me.btnOrdenacao.ImageOptions.Image = CType(resources.GetObject("btnOrdenacao.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOrdenacao.ImageOptions.LargeImage = CType(resources.GetObject("btnOrdenacao.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnOrdenacao.Name = "btnOrdenacao"
        '
        'btnAtivarDesativar
        '
        Me.btnAtivarDesativar.Caption = "Ativar " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Desativar(F8)"
        Me.btnAtivarDesativar.Id = 6
        Me.btnAtivarDesativar.ImageOptions.Image = CType(resources.GetObject("btnAtivarDesativar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAtivarDesativar.ImageOptions.LargeImage = CType(resources.GetObject("btnAtivarDesativar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnAtivarDesativar.Name = "btnAtivarDesativar"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Excluir"
        Me.BarButtonItem2.Id = 7
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(delete)"
        Me.btnExcluir.Id = 8
        Me.btnExcluir.ImageOptions.Image = CType(resources.GetObject("btnExcluir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExcluir.ImageOptions.LargeImage = CType(resources.GetObject("btnExcluir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnExcluir.Name = "btnExcluir"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup4, Me.RibbonPageGroup3, Me.RibbonPageGroup7, Me.RibbonPageGroup5, Me.RibbonPageGroup6, Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnNovo)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnGravar)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.AllowTextClipping = False
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnExcluir)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.ShowCaptionButton = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnOrdenacao)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnAtivarDesativar)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        Me.RibbonPageGroup6.Visible = False
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnFechar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'grdControlCardapio
        '
        Me.grdControlCardapio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlCardapio.Location = New System.Drawing.Point(2, 21)
        Me.grdControlCardapio.MainView = Me.grdViewCardapio
        Me.grdControlCardapio.MenuManager = rcHeader
        Me.grdControlCardapio.Name = "grdControlCardapio"
        Me.grdControlCardapio.Size = New System.Drawing.Size(486, 682)
        Me.grdControlCardapio.TabIndex = 1
        Me.grdControlCardapio.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCardapio})
        '
        'grdViewCardapio
        '
        Me.grdViewCardapio.GridControl = Me.grdControlCardapio
        Me.grdViewCardapio.Name = "grdViewCardapio"
        Me.grdViewCardapio.OptionsView.ShowGroupPanel = False
        '
        'txtDescricao
        '
        Me.txtDescricao.Location = New System.Drawing.Point(11, 129)
        Me.txtDescricao.MaximumSize = New System.Drawing.Size(281, 104)
        Me.txtDescricao.MenuManager = rcHeader
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricao.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDescricao.Size = New System.Drawing.Size(281, 99)
        Me.txtDescricao.TabIndex = 5
        '
        'cboTipo
        '
        Me.cboTipo.Enabled = False
        Me.cboTipo.Location = New System.Drawing.Point(307, 43)
        Me.cboTipo.MenuManager = rcHeader
        Me.cboTipo.Name = "cboTipo"
        Me.cboTipo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTipo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboTipo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboTipo.Size = New System.Drawing.Size(120, 20)
        Me.cboTipo.TabIndex = 3
        '
        'pieImagem
        '
        Me.pieImagem.Enabled = False
        Me.pieImagem.Location = New System.Drawing.Point(307, 83)
        Me.pieImagem.MenuManager = rcHeader
        Me.pieImagem.Name = "pieImagem"
        Me.pieImagem.Properties.ReadOnly = True
        Me.pieImagem.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.pieImagem.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.pieImagem.Size = New System.Drawing.Size(145, 145)
        Me.pieImagem.TabIndex = 6
        '
        'txtxTitulo
        '
        Me.txtxTitulo.Enabled = False
        Me.txtxTitulo.Location = New System.Drawing.Point(11, 84)
        Me.txtxTitulo.MenuManager = rcHeader
        Me.txtxTitulo.Name = "txtxTitulo"
        Me.txtxTitulo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtxTitulo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtxTitulo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtxTitulo.Size = New System.Drawing.Size(281, 20)
        Me.txtxTitulo.TabIndex = 2
        '
        'spDuracao
        '
        Me.spDuracao.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.spDuracao.Enabled = False
        Me.spDuracao.Location = New System.Drawing.Point(433, 43)
        Me.spDuracao.MenuManager = rcHeader
        Me.spDuracao.Name = "spDuracao"
        Me.spDuracao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.spDuracao.Properties.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.spDuracao.Properties.Mask.EditMask = "N00"
        Me.spDuracao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.spDuracao.Size = New System.Drawing.Size(48, 20)
        Me.spDuracao.TabIndex = 4
        '
        'txtDescricaoProduto
        '
        Me.txtDescricaoProduto.EditValue = ""
        Me.txtDescricaoProduto.Location = New System.Drawing.Point(11, 43)
        Me.txtDescricaoProduto.MenuManager = rcHeader
        Me.txtDescricaoProduto.Name = "txtDescricaoProduto"
        Me.txtDescricaoProduto.Properties.ReadOnly = True
        Me.txtDescricaoProduto.Size = New System.Drawing.Size(242, 20)
        Me.txtDescricaoProduto.TabIndex = 0
        '
        'grdControlSalvo
        '
        Me.grdControlSalvo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlSalvo.Location = New System.Drawing.Point(2, 21)
        Me.grdControlSalvo.MainView = Me.grdViewSalvo
        Me.grdControlSalvo.MenuManager = rcHeader
        Me.grdControlSalvo.Name = "grdControlSalvo"
        Me.grdControlSalvo.Size = New System.Drawing.Size(486, 440)
        Me.grdControlSalvo.TabIndex = 3
        Me.grdControlSalvo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSalvo})
        '
        'grdViewSalvo
        '
        Me.grdViewSalvo.GridControl = Me.grdControlSalvo
        Me.grdViewSalvo.Name = "grdViewSalvo"
        Me.grdViewSalvo.OptionsSelection.CheckBoxSelectorField = "Seleciona"
        Me.grdViewSalvo.OptionsView.ShowGroupPanel = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "RibbonPageGroup2"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.GroupControl3)
        Me.LayoutControl2.Controls.Add(Me.GroupControl2)
        Me.LayoutControl2.Controls.Add(Me.GroupControl1)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 93)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1184, 572, 650, 361)
        Me.LayoutControl2.Root = Me.LayoutControlGroup2
        Me.LayoutControl2.Size = New System.Drawing.Size(988, 709)
        Me.LayoutControl2.TabIndex = 5
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'GroupControl3
        '
        Me.GroupControl3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupControl3.Controls.Add(Me.btnVideos)
        Me.GroupControl3.Controls.Add(Me.LabelControl6)
        Me.GroupControl3.Controls.Add(Me.chkAtivo)
        Me.GroupControl3.Controls.Add(Me.LabelControl5)
        Me.GroupControl3.Controls.Add(Me.LabelControl4)
        Me.GroupControl3.Controls.Add(Me.LabelControl3)
        Me.GroupControl3.Controls.Add(Me.LabelControl2)
        Me.GroupControl3.Controls.Add(Me.LabelControl1)
        Me.GroupControl3.Controls.Add(Me.txtDescricaoProduto)
        Me.GroupControl3.Controls.Add(Me.cboTipo)
        Me.GroupControl3.Controls.Add(Me.pieImagem)
        Me.GroupControl3.Controls.Add(Me.txtDescricao)
        Me.GroupControl3.Controls.Add(Me.spDuracao)
        Me.GroupControl3.Controls.Add(Me.txtxTitulo)
        Me.GroupControl3.Location = New System.Drawing.Point(496, 2)
        Me.GroupControl3.MaximumSize = New System.Drawing.Size(490, 238)
        Me.GroupControl3.MinimumSize = New System.Drawing.Size(480, 235)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(490, 238)
        Me.GroupControl3.TabIndex = 0
        Me.GroupControl3.Text = "Produto de Destaque"
        '
        'btnVideos
        '
        Me.btnVideos.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnVideos.ImageOptions.Image = CType(resources.GetObject("btnVideos.ImageOptions.Image"), System.Drawing.Image)
        Me.btnVideos.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnVideos.Location = New System.Drawing.Point(458, 205)
        Me.btnVideos.Margin = New System.Windows.Forms.Padding(0)
        Me.btnVideos.Name = "btnVideos"
        Me.btnVideos.Size = New System.Drawing.Size(23, 23)
        Me.btnVideos.TabIndex = 14
        Me.btnVideos.Visible = False
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(262, 21)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl6.TabIndex = 13
        Me.LabelControl6.Text = "Ativo"
        '
        'chkAtivo
        '
        Me.chkAtivo.Location = New System.Drawing.Point(273, 44)
        Me.chkAtivo.MenuManager = rcHeader
        Me.chkAtivo.Name = "chkAtivo"
        Me.chkAtivo.Properties.Caption = ""
        Me.chkAtivo.Size = New System.Drawing.Size(19, 19)
        Me.chkAtivo.TabIndex = 1
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(11, 69)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl5.TabIndex = 11
        Me.LabelControl5.Text = "Título"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(307, 69)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(103, 13)
        Me.LabelControl4.TabIndex = 10
        Me.LabelControl4.Text = "Imagem (2x click)"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(11, 110)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(129, 13)
        Me.LabelControl3.TabIndex = 9
        Me.LabelControl3.Text = "Descrição do Destaque"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(307, 24)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl2.TabIndex = 8
        Me.LabelControl2.Text = "Tipo de Mídia"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(11, 24)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(103, 13)
        Me.LabelControl1.TabIndex = 7
        Me.LabelControl1.Text = "Descrição Produto"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.grdControlSalvo)
        Me.GroupControl2.Location = New System.Drawing.Point(496, 244)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(490, 463)
        Me.GroupControl2.TabIndex = 2
        Me.GroupControl2.Text = "Produtos em Destaque"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.grdControlCardapio)
        Me.GroupControl1.Location = New System.Drawing.Point(2, 2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(490, 705)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Todos Produtos "
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem1, Me.LayoutControlItem4})
        Me.LayoutControlGroup2.Name = "Root"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(988, 709)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.GroupControl2
        Me.LayoutControlItem6.Location = New System.Drawing.Point(494, 242)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(494, 467)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GroupControl3
        Me.LayoutControlItem1.Location = New System.Drawing.Point(494, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(494, 242)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.GroupControl1
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(494, 709)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'frm_cardapio_digital_destaque
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ClientSize = New System.Drawing.Size(988, 802)
        Me.ControlBox = False
        Me.Controls.Add(Me.LayoutControl2)
        Me.Controls.Add(rcHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_cardapio_digital_destaque"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cardápio Digital Destaques"
        CType(rcHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlCardapio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCardapio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTipo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pieImagem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtxTitulo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spDuracao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoProduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlSalvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSalvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.chkAtivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents btnFechar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grdControlCardapio As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewCardapio As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cboTipo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents pieImagem As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents txtxTitulo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdControlSalvo As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewSalvo As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents spDuracao As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtDescricaoProduto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnOrdenacao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents txtDescricao As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnAtivarDesativar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkAtivo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnVideos As DevExpress.XtraEditors.SimpleButton
End Class
