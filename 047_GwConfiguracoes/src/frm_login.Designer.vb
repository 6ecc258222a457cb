Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_login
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_login))
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.lblVersao = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFechar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnValidacao = New DevExpress.XtraEditors.SimpleButton()
        Me.btnZero = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLimpa = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTres = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDois = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUm = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSeis = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCinco = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQuatro = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNove = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOito = New DevExpress.XtraEditors.SimpleButton()
        Me.txtSenha = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutBtnTres = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtSenha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutBtnTres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblVersao)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 470)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(313, 27)
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Cydarel Configurações"
        Me.BarStaticItem1.Id = 3
        Me.BarStaticItem1.Name = "BarStaticItem1"
        '
        'lblVersao
        '
        Me.lblVersao.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblVersao.Caption = "versão:"
        Me.lblVersao.Id = 4
        Me.lblVersao.Name = "lblVersao"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarButtonItem1, Me.btnFechar, Me.BarStaticItem1, Me.lblVersao})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 1
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.TabletOffice
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.ShowOnMultiplePages
        Me.RibbonControl1.ShowQatLocationSelector = False
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(313, 31)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'btnFechar
        '
        Me.btnFechar.Caption = "Fechar"
        Me.btnFechar.Id = 2
        Me.btnFechar.ImageOptions.Image = CType(resources.GetObject("btnFechar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFechar.ImageOptions.LargeImage = CType(resources.GetObject("btnFechar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFechar.Name = "btnFechar"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnFechar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Fe"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btnValidacao)
        Me.LayoutControl1.Controls.Add(Me.btnZero)
        Me.LayoutControl1.Controls.Add(Me.btnLimpa)
        Me.LayoutControl1.Controls.Add(Me.btnTres)
        Me.LayoutControl1.Controls.Add(Me.btnDois)
        Me.LayoutControl1.Controls.Add(Me.btnUm)
        Me.LayoutControl1.Controls.Add(Me.btnSeis)
        Me.LayoutControl1.Controls.Add(Me.btnCinco)
        Me.LayoutControl1.Controls.Add(Me.btnQuatro)
        Me.LayoutControl1.Controls.Add(Me.btnNove)
        Me.LayoutControl1.Controls.Add(Me.btnSete)
        Me.LayoutControl1.Controls.Add(Me.btnOito)
        Me.LayoutControl1.Controls.Add(Me.txtSenha)
        Me.LayoutControl1.Controls.Add(Me.txtCodigo)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(313, 439)
        Me.LayoutControl1.TabIndex = 3
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnValidacao
        '
        Me.btnValidacao.ImageOptions.Image = CType(resources.GetObject("btnValidacao.ImageOptions.Image"), System.Drawing.Image)
        Me.btnValidacao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnValidacao.Location = New System.Drawing.Point(202, 360)
        Me.btnValidacao.LookAndFeel.SkinName = "McSkin"
        Me.btnValidacao.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnValidacao.MaximumSize = New System.Drawing.Size(85, 55)
        Me.btnValidacao.MinimumSize = New System.Drawing.Size(85, 55)
        Me.btnValidacao.Name = "btnValidacao"
        Me.btnValidacao.Size = New System.Drawing.Size(85, 55)
        Me.btnValidacao.TabIndex = 2
        '
        'btnZero
        '
        Me.btnZero.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.btnZero.Appearance.Options.UseFont = True
        Me.btnZero.Location = New System.Drawing.Point(113, 360)
        Me.btnZero.LookAndFeel.SkinName = "McSkin"
        Me.btnZero.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnZero.MaximumSize = New System.Drawing.Size(85, 55)
        Me.btnZero.MinimumSize = New System.Drawing.Size(85, 55)
        Me.btnZero.Name = "btnZero"
        Me.btnZero.Size = New System.Drawing.Size(85, 55)
        Me.btnZero.TabIndex = 18
        Me.btnZero.Text = "0"
        '
        'btnLimpa
        '
        Me.btnLimpa.ImageOptions.Image = CType(resources.GetObject("btnLimpa.ImageOptions.Image"), System.Drawing.Image)
        Me.btnLimpa.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnLimpa.Location = New System.Drawing.Point(24, 360)
        Me.btnLimpa.LookAndFeel.SkinName = "McSkin"
        Me.btnLimpa.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnLimpa.MaximumSize = New System.Drawing.Size(85, 55)
        Me.btnLimpa.MinimumSize = New System.Drawing.Size(85, 55)
        Me.btnLimpa.Name = "btnLimpa"
        Me.btnLimpa.Size = New System.Drawing.Size(85, 55)
        Me.btnLimpa.TabIndex = 3
        '
        'btnTres
        '
        Me.btnTres.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.btnTres.Appearance.Options.UseFont = True
        Me.btnTres.Location = New System.Drawing.Point(202, 301)
        Me.btnTres.LookAndFeel.SkinName = "McSkin"
        Me.btnTres.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnTres.MaximumSize = New System.Drawing.Size(85, 55)
        Me.btnTres.MinimumSize = New System.Drawing.Size(85, 55)
        Me.btnTres.Name = "btnTres"
        Me.btnTres.Size = New System.Drawing.Size(85, 55)
        Me.btnTres.TabIndex = 16
        Me.btnTres.Text = "3"
        '
        'btnDois
        '
        Me.btnDois.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.btnDois.Appearance.Options.UseFont = True
        Me.btnDois.Location = New System.Drawing.Point(113, 301)
        Me.btnDois.LookAndFeel.SkinName = "McSkin"
        Me.btnDois.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnDois.MaximumSize = New System.Drawing.Size(85, 55)
        Me.btnDois.MinimumSize = New System.Drawing.Size(85, 55)
        Me.btnDois.Name = "btnDois"
        Me.btnDois.Size = New System.Drawing.Size(85, 55)
        Me.btnDois.TabIndex = 15
        Me.btnDois.Text = "2"
        '
        'btnUm
        '
        Me.btnUm.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.btnUm.Appearance.Options.UseFont = True
        Me.btnUm.Location = New System.Drawing.Point(24, 301)
        Me.btnUm.LookAndFeel.SkinName = "McSkin"
        Me.btnUm.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnUm.MaximumSize = New System.Drawing.Size(85, 55)
        Me.btnUm.MinimumSize = New System.Drawing.Size(85, 55)
        Me.btnUm.Name = "btnUm"
        Me.btnUm.Size = New System.Drawing.Size(85, 55)
        Me.btnUm.TabIndex = 14
        Me.btnUm.Text = "1"
        '
        'btnSeis
        '
        Me.btnSeis.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.btnSeis.Appearance.Options.UseFont = True
        Me.btnSeis.Location = New System.Drawing.Point(202, 242)
        Me.btnSeis.LookAndFeel.SkinName = "McSkin"
        Me.btnSeis.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSeis.MaximumSize = New System.Drawing.Size(85, 55)
        Me.btnSeis.MinimumSize = New System.Drawing.Size(85, 55)
        Me.btnSeis.Name = "btnSeis"
        Me.btnSeis.Size = New System.Drawing.Size(85, 55)
        Me.btnSeis.TabIndex = 13
        Me.btnSeis.Text = "6"
        '
        'btnCinco
        '
        Me.btnCinco.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.btnCinco.Appearance.Options.UseFont = True
        Me.btnCinco.Location = New System.Drawing.Point(113, 242)
        Me.btnCinco.LookAndFeel.SkinName = "McSkin"
        Me.btnCinco.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnCinco.MaximumSize = New System.Drawing.Size(85, 55)
        Me.btnCinco.MinimumSize = New System.Drawing.Size(85, 55)
        Me.btnCinco.Name = "btnCinco"
        Me.btnCinco.Size = New System.Drawing.Size(85, 55)
        Me.btnCinco.TabIndex = 12
        Me.btnCinco.Text = "5"
        '
        'btnQuatro
        '
        Me.btnQuatro.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.btnQuatro.Appearance.Options.UseFont = True
        Me.btnQuatro.Location = New System.Drawing.Point(24, 242)
        Me.btnQuatro.LookAndFeel.SkinName = "McSkin"
        Me.btnQuatro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnQuatro.MaximumSize = New System.Drawing.Size(85, 55)
        Me.btnQuatro.MinimumSize = New System.Drawing.Size(85, 55)
        Me.btnQuatro.Name = "btnQuatro"
        Me.btnQuatro.Size = New System.Drawing.Size(85, 55)
        Me.btnQuatro.TabIndex = 11
        Me.btnQuatro.Text = "4"
        '
        'btnNove
        '
        Me.btnNove.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.btnNove.Appearance.Options.UseFont = True
        Me.btnNove.Location = New System.Drawing.Point(202, 183)
        Me.btnNove.LookAndFeel.SkinName = "McSkin"
        Me.btnNove.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnNove.MaximumSize = New System.Drawing.Size(85, 55)
        Me.btnNove.MinimumSize = New System.Drawing.Size(85, 55)
        Me.btnNove.Name = "btnNove"
        Me.btnNove.Size = New System.Drawing.Size(85, 55)
        Me.btnNove.TabIndex = 10
        Me.btnNove.Text = "9"
        '
        'btnSete
        '
        Me.btnSete.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.btnSete.Appearance.Options.UseFont = True
        Me.btnSete.Location = New System.Drawing.Point(24, 183)
        Me.btnSete.LookAndFeel.SkinName = "McSkin"
        Me.btnSete.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSete.MaximumSize = New System.Drawing.Size(85, 55)
        Me.btnSete.MinimumSize = New System.Drawing.Size(85, 55)
        Me.btnSete.Name = "btnSete"
        Me.btnSete.Size = New System.Drawing.Size(85, 55)
        Me.btnSete.TabIndex = 9
        Me.btnSete.Text = "7"
        '
        'btnOito
        '
        Me.btnOito.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.btnOito.Appearance.Options.UseFont = True
        Me.btnOito.Location = New System.Drawing.Point(113, 183)
        Me.btnOito.LookAndFeel.SkinName = "McSkin"
        Me.btnOito.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnOito.MaximumSize = New System.Drawing.Size(85, 55)
        Me.btnOito.MinimumSize = New System.Drawing.Size(85, 55)
        Me.btnOito.Name = "btnOito"
        Me.btnOito.Size = New System.Drawing.Size(85, 55)
        Me.btnOito.TabIndex = 7
        Me.btnOito.Text = "8"
        '
        'txtSenha
        '
        Me.txtSenha.Location = New System.Drawing.Point(24, 133)
        Me.txtSenha.MaximumSize = New System.Drawing.Size(0, 30)
        Me.txtSenha.MenuManager = Me.RibbonControl1
        Me.txtSenha.MinimumSize = New System.Drawing.Size(0, 30)
        Me.txtSenha.Name = "txtSenha"
        Me.txtSenha.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.txtSenha.Properties.Appearance.Options.UseBorderColor = True
        Me.txtSenha.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSenha.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtSenha.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSenha.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtSenha.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSenha.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtSenha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtSenha.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSenha.Size = New System.Drawing.Size(265, 30)
        Me.txtSenha.TabIndex = 1
        '
        'txtCodigo
        '
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(24, 73)
        Me.txtCodigo.MaximumSize = New System.Drawing.Size(0, 30)
        Me.txtCodigo.MenuManager = Me.RibbonControl1
        Me.txtCodigo.MinimumSize = New System.Drawing.Size(0, 30)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.txtCodigo.Properties.Appearance.Options.UseBorderColor = True
        Me.txtCodigo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodigo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCodigo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigo.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtCodigo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigo.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtCodigo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtCodigo.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtCodigo.Size = New System.Drawing.Size(265, 30)
        Me.txtCodigo.TabIndex = 0
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(313, 439)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(293, 419)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem7, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.layoutBtnTres, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(269, 373)
        Me.LayoutControlGroup2.Text = "Identifique-se"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem1.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem1.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem1.Control = Me.txtCodigo
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 60)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(100, 60)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(269, 60)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Código"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(43, 16)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem2.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem2.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem2.Control = Me.txtSenha
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 80)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(100, 70)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(269, 77)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Senha"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(43, 16)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnSete
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 137)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(89, 59)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnOito
        Me.LayoutControlItem6.Location = New System.Drawing.Point(89, 137)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(89, 59)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btnNove
        Me.LayoutControlItem8.Location = New System.Drawing.Point(178, 137)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(91, 59)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btnQuatro
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 196)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(89, 59)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.btnCinco
        Me.LayoutControlItem10.Location = New System.Drawing.Point(89, 196)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(89, 59)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.btnSeis
        Me.LayoutControlItem11.Location = New System.Drawing.Point(178, 196)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(91, 59)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnUm
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 255)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(89, 59)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnDois
        Me.LayoutControlItem4.Location = New System.Drawing.Point(89, 255)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(89, 59)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'layoutBtnTres
        '
        Me.layoutBtnTres.Control = Me.btnTres
        Me.layoutBtnTres.Location = New System.Drawing.Point(178, 255)
        Me.layoutBtnTres.Name = "layoutBtnTres"
        Me.layoutBtnTres.Size = New System.Drawing.Size(91, 59)
        Me.layoutBtnTres.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutBtnTres.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.btnLimpa
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 314)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(89, 59)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.btnZero
        Me.LayoutControlItem13.Location = New System.Drawing.Point(89, 314)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(89, 59)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.btnValidacao
        Me.LayoutControlItem14.Location = New System.Drawing.Point(178, 314)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(91, 59)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'frm_login
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(313, 497)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_login"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operador"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtSenha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutBtnTres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtCodigo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSenha As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFechar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblVersao As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnNove As SimpleButton
    Friend WithEvents btnSete As SimpleButton
    Friend WithEvents btnOito As SimpleButton
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnSeis As SimpleButton
    Friend WithEvents btnCinco As SimpleButton
    Friend WithEvents btnQuatro As SimpleButton
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnUm As SimpleButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnTres As SimpleButton
    Friend WithEvents btnDois As SimpleButton
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutBtnTres As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnValidacao As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnZero As SimpleButton
    Friend WithEvents btnLimpa As SimpleButton
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
End Class
