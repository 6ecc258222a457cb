Partial Class frm_contador_notas
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_contador_notas))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.lblVersao = New DevExpress.XtraBars.BarStaticItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCarregar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFechar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnConfirmar = New DevExpress.XtraEditors.SimpleButton()
        Me.btn0 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnVolta = New DevExpress.XtraEditors.SimpleButton()
        Me.btn3 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn1 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn6 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn5 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn4 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn9 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn8 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn7 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTotalGeral = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalNotas = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalMoedas = New DevExpress.XtraEditors.LabelControl()
        Me.lbltotalCemReais = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalCinquantaReais = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalVinteReais = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalDezReais = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalCincoReais = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalDoisReais = New DevExpress.XtraEditors.LabelControl()
        Me.txtCemReais = New DevExpress.XtraEditors.TextEdit()
        Me.txtCinquantaReais = New DevExpress.XtraEditors.TextEdit()
        Me.txtVinteReais = New DevExpress.XtraEditors.TextEdit()
        Me.txtDezReais = New DevExpress.XtraEditors.TextEdit()
        Me.txtCincoReais = New DevExpress.XtraEditors.TextEdit()
        Me.txtDoisReais = New DevExpress.XtraEditors.TextEdit()
        Me.lblTotalUmReal = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalCinquantaCentavos = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalVinteCincoCentavos = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalDezCentavos = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalCincoCentavos = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalUmCentavo = New DevExpress.XtraEditors.LabelControl()
        Me.txtUmReal = New DevExpress.XtraEditors.TextEdit()
        Me.txtCinquantaCentavos = New DevExpress.XtraEditors.TextEdit()
        Me.txtVinteCincoCentavos = New DevExpress.XtraEditors.TextEdit()
        Me.txtDezCentavos = New DevExpress.XtraEditors.TextEdit()
        Me.txtCincoCentavo = New DevExpress.XtraEditors.TextEdit()
        Me.txtUmCentavo = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtCemReais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCinquantaReais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVinteReais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDezReais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCincoReais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDoisReais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUmReal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCinquantaCentavos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVinteCincoCentavos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDezCentavos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCincoCentavo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUmCentavo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.lblVersao, Me.btnNovo, Me.btnCarregar, Me.btnImprimir, Me.btnFechar})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 6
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
        Me.RibbonControl1.Size = New System.Drawing.Size(603, 93)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'lblVersao
        '
        Me.lblVersao.Id = 1
        Me.lblVersao.ImageOptions.Image = CType(resources.GetObject("lblVersao.ImageOptions.Image"), System.Drawing.Image)
        Me.lblVersao.ImageOptions.LargeImage = CType(resources.GetObject("lblVersao.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.lblVersao.Name = "lblVersao"
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btnNovo.Id = 2
        Me.btnNovo.ImageOptions.Image = CType(resources.GetObject("btnNovo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNovo.ImageOptions.LargeImage = CType(resources.GetObject("btnNovo.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'btnCarregar
        '
        Me.btnCarregar.Caption = "Carregar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnCarregar.Id = 3
        Me.btnCarregar.ImageOptions.Image = CType(resources.GetObject("btnCarregar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCarregar.ImageOptions.LargeImage = CType(resources.GetObject("btnCarregar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnCarregar.Name = "btnCarregar"
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btnImprimir.Id = 4
        Me.btnImprimir.ImageOptions.Image = CType(resources.GetObject("btnImprimir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageOptions.LargeImage = CType(resources.GetObject("btnImprimir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnImprimir.Name = "btnImprimir"
        '
        'btnFechar
        '
        Me.btnFechar.Caption = "Fechar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnFechar.Id = 5
        Me.btnFechar.ImageOptions.Image = CType(resources.GetObject("btnVoltar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFechar.ImageOptions.LargeImage = CType(resources.GetObject("btnVoltar.ImageOptions.LargeImage"), System.Drawing.Image)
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
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnNovo)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnCarregar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnImprimir)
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
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblVersao)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 637)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(603, 25)
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.btnConfirmar)
        Me.LayoutControl1.Controls.Add(Me.btn0)
        Me.LayoutControl1.Controls.Add(Me.btnVolta)
        Me.LayoutControl1.Controls.Add(Me.btn3)
        Me.LayoutControl1.Controls.Add(Me.btn2)
        Me.LayoutControl1.Controls.Add(Me.btn1)
        Me.LayoutControl1.Controls.Add(Me.btn6)
        Me.LayoutControl1.Controls.Add(Me.btn5)
        Me.LayoutControl1.Controls.Add(Me.btn4)
        Me.LayoutControl1.Controls.Add(Me.btn9)
        Me.LayoutControl1.Controls.Add(Me.btn8)
        Me.LayoutControl1.Controls.Add(Me.btn7)
        Me.LayoutControl1.Controls.Add(Me.lblTotalGeral)
        Me.LayoutControl1.Controls.Add(Me.lblTotalNotas)
        Me.LayoutControl1.Controls.Add(Me.lblTotalMoedas)
        Me.LayoutControl1.Controls.Add(Me.lbltotalCemReais)
        Me.LayoutControl1.Controls.Add(Me.lblTotalCinquantaReais)
        Me.LayoutControl1.Controls.Add(Me.lblTotalVinteReais)
        Me.LayoutControl1.Controls.Add(Me.lblTotalDezReais)
        Me.LayoutControl1.Controls.Add(Me.lblTotalCincoReais)
        Me.LayoutControl1.Controls.Add(Me.lblTotalDoisReais)
        Me.LayoutControl1.Controls.Add(Me.txtCemReais)
        Me.LayoutControl1.Controls.Add(Me.txtCinquantaReais)
        Me.LayoutControl1.Controls.Add(Me.txtVinteReais)
        Me.LayoutControl1.Controls.Add(Me.txtDezReais)
        Me.LayoutControl1.Controls.Add(Me.txtCincoReais)
        Me.LayoutControl1.Controls.Add(Me.txtDoisReais)
        Me.LayoutControl1.Controls.Add(Me.lblTotalUmReal)
        Me.LayoutControl1.Controls.Add(Me.lblTotalCinquantaCentavos)
        Me.LayoutControl1.Controls.Add(Me.lblTotalVinteCincoCentavos)
        Me.LayoutControl1.Controls.Add(Me.lblTotalDezCentavos)
        Me.LayoutControl1.Controls.Add(Me.lblTotalCincoCentavos)
        Me.LayoutControl1.Controls.Add(Me.lblTotalUmCentavo)
        Me.LayoutControl1.Controls.Add(Me.txtUmReal)
        Me.LayoutControl1.Controls.Add(Me.txtCinquantaCentavos)
        Me.LayoutControl1.Controls.Add(Me.txtVinteCincoCentavos)
        Me.LayoutControl1.Controls.Add(Me.txtDezCentavos)
        Me.LayoutControl1.Controls.Add(Me.txtCincoCentavo)
        Me.LayoutControl1.Controls.Add(Me.txtUmCentavo)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 93)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(940, 266, 650, 400)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(603, 544)
        Me.LayoutControl1.TabIndex = 23
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnConfirmar
        '
        Me.btnConfirmar.ImageOptions.Image = CType(resources.GetObject("btnConfirmar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnConfirmar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnConfirmar.Location = New System.Drawing.Point(498, 462)
        Me.btnConfirmar.Name = "btnConfirmar"
        Me.btnConfirmar.Size = New System.Drawing.Size(65, 55)
        Me.btnConfirmar.TabIndex = 43
        Me.btnConfirmar.Tag = "CONFIRMAR"
        '
        'btn0
        '
        Me.btn0.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn0.Appearance.Options.UseFont = True
        Me.btn0.Location = New System.Drawing.Point(429, 462)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(65, 55)
        Me.btn0.TabIndex = 42
        Me.btn0.Tag = "0"
        Me.btn0.Text = "0"
        '
        'btnVolta
        '
        Me.btnVolta.ImageOptions.Image = CType(resources.GetObject("btnVolta.ImageOptions.Image"), System.Drawing.Image)
        Me.btnVolta.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnVolta.Location = New System.Drawing.Point(360, 462)
        Me.btnVolta.Name = "btnVolta"
        Me.btnVolta.Size = New System.Drawing.Size(65, 55)
        Me.btnVolta.TabIndex = 41
        Me.btnVolta.Tag = "VOLTAR"
        '
        'btn3
        '
        Me.btn3.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.Appearance.Options.UseFont = True
        Me.btn3.Location = New System.Drawing.Point(498, 403)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(65, 55)
        Me.btn3.TabIndex = 40
        Me.btn3.Tag = "3"
        Me.btn3.Text = "3"
        '
        'btn2
        '
        Me.btn2.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.Appearance.Options.UseFont = True
        Me.btn2.Location = New System.Drawing.Point(429, 403)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(65, 55)
        Me.btn2.TabIndex = 39
        Me.btn2.Tag = "2"
        Me.btn2.Text = "2"
        '
        'btn1
        '
        Me.btn1.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.Appearance.Options.UseFont = True
        Me.btn1.Location = New System.Drawing.Point(360, 403)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(65, 55)
        Me.btn1.TabIndex = 38
        Me.btn1.Tag = "1"
        Me.btn1.Text = "1"
        '
        'btn6
        '
        Me.btn6.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6.Appearance.Options.UseFont = True
        Me.btn6.Location = New System.Drawing.Point(498, 344)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(65, 55)
        Me.btn6.TabIndex = 37
        Me.btn6.Tag = "6"
        Me.btn6.Text = "6"
        '
        'btn5
        '
        Me.btn5.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5.Appearance.Options.UseFont = True
        Me.btn5.Location = New System.Drawing.Point(429, 344)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(65, 55)
        Me.btn5.TabIndex = 36
        Me.btn5.Tag = "5"
        Me.btn5.Text = "5"
        '
        'btn4
        '
        Me.btn4.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.Appearance.Options.UseFont = True
        Me.btn4.Location = New System.Drawing.Point(360, 344)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(65, 55)
        Me.btn4.TabIndex = 35
        Me.btn4.Tag = "4"
        Me.btn4.Text = "4"
        '
        'btn9
        '
        Me.btn9.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.Appearance.Options.UseFont = True
        Me.btn9.Location = New System.Drawing.Point(498, 285)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(65, 55)
        Me.btn9.TabIndex = 34
        Me.btn9.Tag = "9"
        Me.btn9.Text = "9"
        '
        'btn8
        '
        Me.btn8.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.Appearance.Options.UseFont = True
        Me.btn8.Location = New System.Drawing.Point(429, 285)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(65, 55)
        Me.btn8.TabIndex = 33
        Me.btn8.Tag = "8"
        Me.btn8.Text = "8"
        '
        'btn7
        '
        Me.btn7.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7.Appearance.Options.UseFont = True
        Me.btn7.Location = New System.Drawing.Point(360, 285)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(65, 55)
        Me.btn7.TabIndex = 32
        Me.btn7.Tag = "7"
        Me.btn7.Text = "7"
        '
        'lblTotalGeral
        '
        Me.lblTotalGeral.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalGeral.Appearance.Options.UseFont = True
        Me.lblTotalGeral.Appearance.Options.UseTextOptions = True
        Me.lblTotalGeral.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotalGeral.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTotalGeral.Location = New System.Drawing.Point(456, 126)
        Me.lblTotalGeral.Name = "lblTotalGeral"
        Me.lblTotalGeral.Size = New System.Drawing.Size(111, 30)
        Me.lblTotalGeral.TabIndex = 31
        Me.lblTotalGeral.Text = "0,00"
        '
        'lblTotalNotas
        '
        Me.lblTotalNotas.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalNotas.Appearance.Options.UseFont = True
        Me.lblTotalNotas.Appearance.Options.UseTextOptions = True
        Me.lblTotalNotas.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotalNotas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTotalNotas.Location = New System.Drawing.Point(456, 92)
        Me.lblTotalNotas.Name = "lblTotalNotas"
        Me.lblTotalNotas.Size = New System.Drawing.Size(111, 30)
        Me.lblTotalNotas.TabIndex = 30
        Me.lblTotalNotas.Text = "0,00"
        '
        'lblTotalMoedas
        '
        Me.lblTotalMoedas.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalMoedas.Appearance.Options.UseFont = True
        Me.lblTotalMoedas.Appearance.Options.UseTextOptions = True
        Me.lblTotalMoedas.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotalMoedas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTotalMoedas.Location = New System.Drawing.Point(456, 58)
        Me.lblTotalMoedas.Name = "lblTotalMoedas"
        Me.lblTotalMoedas.Size = New System.Drawing.Size(111, 30)
        Me.lblTotalMoedas.TabIndex = 29
        Me.lblTotalMoedas.Text = "0,00"
        '
        'lbltotalCemReais
        '
        Me.lbltotalCemReais.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltotalCemReais.Appearance.Options.UseFont = True
        Me.lbltotalCemReais.Appearance.Options.UseTextOptions = True
        Me.lbltotalCemReais.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lbltotalCemReais.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lbltotalCemReais.Location = New System.Drawing.Point(231, 478)
        Me.lbltotalCemReais.Name = "lbltotalCemReais"
        Me.lbltotalCemReais.Size = New System.Drawing.Size(100, 30)
        Me.lbltotalCemReais.TabIndex = 27
        Me.lbltotalCemReais.Text = "0,00"
        '
        'lblTotalCinquantaReais
        '
        Me.lblTotalCinquantaReais.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCinquantaReais.Appearance.Options.UseFont = True
        Me.lblTotalCinquantaReais.Appearance.Options.UseTextOptions = True
        Me.lblTotalCinquantaReais.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotalCinquantaReais.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTotalCinquantaReais.Location = New System.Drawing.Point(231, 444)
        Me.lblTotalCinquantaReais.Name = "lblTotalCinquantaReais"
        Me.lblTotalCinquantaReais.Size = New System.Drawing.Size(100, 30)
        Me.lblTotalCinquantaReais.TabIndex = 26
        Me.lblTotalCinquantaReais.Text = "0,00"
        '
        'lblTotalVinteReais
        '
        Me.lblTotalVinteReais.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalVinteReais.Appearance.Options.UseFont = True
        Me.lblTotalVinteReais.Appearance.Options.UseTextOptions = True
        Me.lblTotalVinteReais.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotalVinteReais.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTotalVinteReais.Location = New System.Drawing.Point(231, 410)
        Me.lblTotalVinteReais.Name = "lblTotalVinteReais"
        Me.lblTotalVinteReais.Size = New System.Drawing.Size(100, 30)
        Me.lblTotalVinteReais.TabIndex = 25
        Me.lblTotalVinteReais.Text = "0,00"
        '
        'lblTotalDezReais
        '
        Me.lblTotalDezReais.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalDezReais.Appearance.Options.UseFont = True
        Me.lblTotalDezReais.Appearance.Options.UseTextOptions = True
        Me.lblTotalDezReais.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotalDezReais.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTotalDezReais.Location = New System.Drawing.Point(231, 376)
        Me.lblTotalDezReais.Name = "lblTotalDezReais"
        Me.lblTotalDezReais.Size = New System.Drawing.Size(100, 30)
        Me.lblTotalDezReais.TabIndex = 24
        Me.lblTotalDezReais.Text = "0,00"
        '
        'lblTotalCincoReais
        '
        Me.lblTotalCincoReais.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCincoReais.Appearance.Options.UseFont = True
        Me.lblTotalCincoReais.Appearance.Options.UseTextOptions = True
        Me.lblTotalCincoReais.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotalCincoReais.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTotalCincoReais.Location = New System.Drawing.Point(231, 342)
        Me.lblTotalCincoReais.Name = "lblTotalCincoReais"
        Me.lblTotalCincoReais.Size = New System.Drawing.Size(100, 30)
        Me.lblTotalCincoReais.TabIndex = 23
        Me.lblTotalCincoReais.Text = "0,00"
        '
        'lblTotalDoisReais
        '
        Me.lblTotalDoisReais.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalDoisReais.Appearance.Options.UseFont = True
        Me.lblTotalDoisReais.Appearance.Options.UseTextOptions = True
        Me.lblTotalDoisReais.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotalDoisReais.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTotalDoisReais.Location = New System.Drawing.Point(231, 308)
        Me.lblTotalDoisReais.Name = "lblTotalDoisReais"
        Me.lblTotalDoisReais.Size = New System.Drawing.Size(100, 30)
        Me.lblTotalDoisReais.TabIndex = 22
        Me.lblTotalDoisReais.Text = "0,00"
        '
        'txtCemReais
        '
        Me.txtCemReais.EnterMoveNextControl = True
        Me.txtCemReais.Location = New System.Drawing.Point(133, 478)
        Me.txtCemReais.MenuManager = Me.RibbonControl1
        Me.txtCemReais.Name = "txtCemReais"
        Me.txtCemReais.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCemReais.Properties.Appearance.Options.UseFont = True
        Me.txtCemReais.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCemReais.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCemReais.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCemReais.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCemReais.Size = New System.Drawing.Size(94, 26)
        Me.txtCemReais.TabIndex = 21
        '
        'txtCinquantaReais
        '
        Me.txtCinquantaReais.EnterMoveNextControl = True
        Me.txtCinquantaReais.Location = New System.Drawing.Point(133, 444)
        Me.txtCinquantaReais.MenuManager = Me.RibbonControl1
        Me.txtCinquantaReais.Name = "txtCinquantaReais"
        Me.txtCinquantaReais.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCinquantaReais.Properties.Appearance.Options.UseFont = True
        Me.txtCinquantaReais.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCinquantaReais.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCinquantaReais.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCinquantaReais.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCinquantaReais.Size = New System.Drawing.Size(94, 26)
        Me.txtCinquantaReais.TabIndex = 20
        '
        'txtVinteReais
        '
        Me.txtVinteReais.EnterMoveNextControl = True
        Me.txtVinteReais.Location = New System.Drawing.Point(133, 410)
        Me.txtVinteReais.MenuManager = Me.RibbonControl1
        Me.txtVinteReais.Name = "txtVinteReais"
        Me.txtVinteReais.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVinteReais.Properties.Appearance.Options.UseFont = True
        Me.txtVinteReais.Properties.Appearance.Options.UseTextOptions = True
        Me.txtVinteReais.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtVinteReais.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtVinteReais.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtVinteReais.Size = New System.Drawing.Size(94, 26)
        Me.txtVinteReais.TabIndex = 19
        '
        'txtDezReais
        '
        Me.txtDezReais.EnterMoveNextControl = True
        Me.txtDezReais.Location = New System.Drawing.Point(133, 376)
        Me.txtDezReais.MenuManager = Me.RibbonControl1
        Me.txtDezReais.Name = "txtDezReais"
        Me.txtDezReais.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDezReais.Properties.Appearance.Options.UseFont = True
        Me.txtDezReais.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDezReais.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDezReais.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDezReais.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDezReais.Size = New System.Drawing.Size(94, 26)
        Me.txtDezReais.TabIndex = 18
        '
        'txtCincoReais
        '
        Me.txtCincoReais.EnterMoveNextControl = True
        Me.txtCincoReais.Location = New System.Drawing.Point(133, 342)
        Me.txtCincoReais.MenuManager = Me.RibbonControl1
        Me.txtCincoReais.Name = "txtCincoReais"
        Me.txtCincoReais.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCincoReais.Properties.Appearance.Options.UseFont = True
        Me.txtCincoReais.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCincoReais.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCincoReais.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCincoReais.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCincoReais.Size = New System.Drawing.Size(94, 26)
        Me.txtCincoReais.TabIndex = 17
        '
        'txtDoisReais
        '
        Me.txtDoisReais.EnterMoveNextControl = True
        Me.txtDoisReais.Location = New System.Drawing.Point(133, 308)
        Me.txtDoisReais.MenuManager = Me.RibbonControl1
        Me.txtDoisReais.Name = "txtDoisReais"
        Me.txtDoisReais.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDoisReais.Properties.Appearance.Options.UseFont = True
        Me.txtDoisReais.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDoisReais.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDoisReais.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDoisReais.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDoisReais.Size = New System.Drawing.Size(94, 26)
        Me.txtDoisReais.TabIndex = 16
        '
        'lblTotalUmReal
        '
        Me.lblTotalUmReal.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalUmReal.Appearance.Options.UseFont = True
        Me.lblTotalUmReal.Appearance.Options.UseTextOptions = True
        Me.lblTotalUmReal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotalUmReal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTotalUmReal.Location = New System.Drawing.Point(231, 228)
        Me.lblTotalUmReal.Name = "lblTotalUmReal"
        Me.lblTotalUmReal.Size = New System.Drawing.Size(100, 30)
        Me.lblTotalUmReal.TabIndex = 15
        Me.lblTotalUmReal.Text = "0,00"
        '
        'lblTotalCinquantaCentavos
        '
        Me.lblTotalCinquantaCentavos.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCinquantaCentavos.Appearance.Options.UseFont = True
        Me.lblTotalCinquantaCentavos.Appearance.Options.UseTextOptions = True
        Me.lblTotalCinquantaCentavos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotalCinquantaCentavos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTotalCinquantaCentavos.Location = New System.Drawing.Point(231, 194)
        Me.lblTotalCinquantaCentavos.Name = "lblTotalCinquantaCentavos"
        Me.lblTotalCinquantaCentavos.Size = New System.Drawing.Size(100, 30)
        Me.lblTotalCinquantaCentavos.TabIndex = 14
        Me.lblTotalCinquantaCentavos.Text = "0,00"
        '
        'lblTotalVinteCincoCentavos
        '
        Me.lblTotalVinteCincoCentavos.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalVinteCincoCentavos.Appearance.Options.UseFont = True
        Me.lblTotalVinteCincoCentavos.Appearance.Options.UseTextOptions = True
        Me.lblTotalVinteCincoCentavos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotalVinteCincoCentavos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTotalVinteCincoCentavos.Location = New System.Drawing.Point(231, 160)
        Me.lblTotalVinteCincoCentavos.Name = "lblTotalVinteCincoCentavos"
        Me.lblTotalVinteCincoCentavos.Size = New System.Drawing.Size(100, 30)
        Me.lblTotalVinteCincoCentavos.TabIndex = 13
        Me.lblTotalVinteCincoCentavos.Text = "0,00"
        '
        'lblTotalDezCentavos
        '
        Me.lblTotalDezCentavos.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalDezCentavos.Appearance.Options.UseFont = True
        Me.lblTotalDezCentavos.Appearance.Options.UseTextOptions = True
        Me.lblTotalDezCentavos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotalDezCentavos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTotalDezCentavos.Location = New System.Drawing.Point(231, 126)
        Me.lblTotalDezCentavos.Name = "lblTotalDezCentavos"
        Me.lblTotalDezCentavos.Size = New System.Drawing.Size(100, 30)
        Me.lblTotalDezCentavos.TabIndex = 12
        Me.lblTotalDezCentavos.Text = "0,00"
        '
        'lblTotalCincoCentavos
        '
        Me.lblTotalCincoCentavos.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCincoCentavos.Appearance.Options.UseFont = True
        Me.lblTotalCincoCentavos.Appearance.Options.UseTextOptions = True
        Me.lblTotalCincoCentavos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotalCincoCentavos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTotalCincoCentavos.Location = New System.Drawing.Point(231, 92)
        Me.lblTotalCincoCentavos.Name = "lblTotalCincoCentavos"
        Me.lblTotalCincoCentavos.Size = New System.Drawing.Size(100, 30)
        Me.lblTotalCincoCentavos.TabIndex = 11
        Me.lblTotalCincoCentavos.Text = "0,00"
        '
        'lblTotalUmCentavo
        '
        Me.lblTotalUmCentavo.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalUmCentavo.Appearance.Options.UseFont = True
        Me.lblTotalUmCentavo.Appearance.Options.UseTextOptions = True
        Me.lblTotalUmCentavo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotalUmCentavo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTotalUmCentavo.Location = New System.Drawing.Point(231, 58)
        Me.lblTotalUmCentavo.Name = "lblTotalUmCentavo"
        Me.lblTotalUmCentavo.Size = New System.Drawing.Size(100, 30)
        Me.lblTotalUmCentavo.TabIndex = 10
        Me.lblTotalUmCentavo.Text = "0,00"
        '
        'txtUmReal
        '
        Me.txtUmReal.EnterMoveNextControl = True
        Me.txtUmReal.Location = New System.Drawing.Point(133, 228)
        Me.txtUmReal.MenuManager = Me.RibbonControl1
        Me.txtUmReal.Name = "txtUmReal"
        Me.txtUmReal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUmReal.Properties.Appearance.Options.UseFont = True
        Me.txtUmReal.Properties.Appearance.Options.UseTextOptions = True
        Me.txtUmReal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtUmReal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUmReal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtUmReal.Size = New System.Drawing.Size(94, 26)
        Me.txtUmReal.TabIndex = 9
        '
        'txtCinquantaCentavos
        '
        Me.txtCinquantaCentavos.EnterMoveNextControl = True
        Me.txtCinquantaCentavos.Location = New System.Drawing.Point(133, 194)
        Me.txtCinquantaCentavos.MenuManager = Me.RibbonControl1
        Me.txtCinquantaCentavos.Name = "txtCinquantaCentavos"
        Me.txtCinquantaCentavos.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCinquantaCentavos.Properties.Appearance.Options.UseFont = True
        Me.txtCinquantaCentavos.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCinquantaCentavos.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCinquantaCentavos.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCinquantaCentavos.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCinquantaCentavos.Size = New System.Drawing.Size(94, 26)
        Me.txtCinquantaCentavos.TabIndex = 8
        '
        'txtVinteCincoCentavos
        '
        Me.txtVinteCincoCentavos.EnterMoveNextControl = True
        Me.txtVinteCincoCentavos.Location = New System.Drawing.Point(133, 160)
        Me.txtVinteCincoCentavos.MenuManager = Me.RibbonControl1
        Me.txtVinteCincoCentavos.Name = "txtVinteCincoCentavos"
        Me.txtVinteCincoCentavos.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVinteCincoCentavos.Properties.Appearance.Options.UseFont = True
        Me.txtVinteCincoCentavos.Properties.Appearance.Options.UseTextOptions = True
        Me.txtVinteCincoCentavos.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtVinteCincoCentavos.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtVinteCincoCentavos.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtVinteCincoCentavos.Size = New System.Drawing.Size(94, 26)
        Me.txtVinteCincoCentavos.TabIndex = 7
        '
        'txtDezCentavos
        '
        Me.txtDezCentavos.EnterMoveNextControl = True
        Me.txtDezCentavos.Location = New System.Drawing.Point(133, 126)
        Me.txtDezCentavos.MenuManager = Me.RibbonControl1
        Me.txtDezCentavos.Name = "txtDezCentavos"
        Me.txtDezCentavos.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDezCentavos.Properties.Appearance.Options.UseFont = True
        Me.txtDezCentavos.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDezCentavos.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDezCentavos.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDezCentavos.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDezCentavos.Size = New System.Drawing.Size(94, 26)
        Me.txtDezCentavos.TabIndex = 6
        '
        'txtCincoCentavo
        '
        Me.txtCincoCentavo.EnterMoveNextControl = True
        Me.txtCincoCentavo.Location = New System.Drawing.Point(133, 92)
        Me.txtCincoCentavo.MenuManager = Me.RibbonControl1
        Me.txtCincoCentavo.Name = "txtCincoCentavo"
        Me.txtCincoCentavo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCincoCentavo.Properties.Appearance.Options.UseFont = True
        Me.txtCincoCentavo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCincoCentavo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCincoCentavo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCincoCentavo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCincoCentavo.Size = New System.Drawing.Size(94, 26)
        Me.txtCincoCentavo.TabIndex = 5
        '
        'txtUmCentavo
        '
        Me.txtUmCentavo.EnterMoveNextControl = True
        Me.txtUmCentavo.Location = New System.Drawing.Point(133, 58)
        Me.txtUmCentavo.MenuManager = Me.RibbonControl1
        Me.txtUmCentavo.Name = "txtUmCentavo"
        Me.txtUmCentavo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUmCentavo.Properties.Appearance.Options.UseFont = True
        Me.txtUmCentavo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtUmCentavo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtUmCentavo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUmCentavo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtUmCentavo.Size = New System.Drawing.Size(94, 26)
        Me.txtUmCentavo.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(603, 544)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup6
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(583, 524)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup6})
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5, Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.EmptySpaceItem1})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(559, 500)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup5.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem25, Me.LayoutControlItem29, Me.LayoutControlItem30, Me.LayoutControlItem31, Me.LayoutControlItem32, Me.LayoutControlItem33, Me.LayoutControlItem34, Me.LayoutControlItem35, Me.LayoutControlItem36, Me.LayoutControlItem37, Me.LayoutControlItem38, Me.LayoutControlItem39})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(323, 236)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 0, 0, 0)
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(236, 264)
        Me.LayoutControlGroup5.Text = "Teclado"
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.btnConfirmar
        Me.LayoutControlItem25.Location = New System.Drawing.Point(138, 177)
        Me.LayoutControlItem25.MaxSize = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(82, 59)
        Me.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.btn7
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem29.MaxSize = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem29.MinSize = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.btn8
        Me.LayoutControlItem30.Location = New System.Drawing.Point(69, 0)
        Me.LayoutControlItem30.MaxSize = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.btn9
        Me.LayoutControlItem31.Location = New System.Drawing.Point(138, 0)
        Me.LayoutControlItem31.MaxSize = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem31.MinSize = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(82, 59)
        Me.LayoutControlItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.btn4
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControlItem32.MaxSize = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem32.MinSize = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.btn5
        Me.LayoutControlItem33.Location = New System.Drawing.Point(69, 59)
        Me.LayoutControlItem33.MaxSize = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem33.MinSize = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem33.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.btn6
        Me.LayoutControlItem34.Location = New System.Drawing.Point(138, 59)
        Me.LayoutControlItem34.MaxSize = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem34.MinSize = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(82, 59)
        Me.LayoutControlItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.btn1
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 118)
        Me.LayoutControlItem35.MaxSize = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem35.MinSize = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem35.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextVisible = False
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.btn2
        Me.LayoutControlItem36.Location = New System.Drawing.Point(69, 118)
        Me.LayoutControlItem36.MaxSize = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem36.MinSize = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem36.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.btn3
        Me.LayoutControlItem37.Location = New System.Drawing.Point(138, 118)
        Me.LayoutControlItem37.MaxSize = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem37.MinSize = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(82, 59)
        Me.LayoutControlItem37.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem37.TextVisible = False
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.btnVolta
        Me.LayoutControlItem38.Location = New System.Drawing.Point(0, 177)
        Me.LayoutControlItem38.MaxSize = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem38.MinSize = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem38.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem38.TextVisible = False
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.btn0
        Me.LayoutControlItem39.Location = New System.Drawing.Point(69, 177)
        Me.LayoutControlItem39.MaxSize = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem39.MinSize = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(69, 59)
        Me.LayoutControlItem39.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem39.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.BackColor = System.Drawing.Color.White
        Me.LayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseBackColor = True
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(323, 250)
        Me.LayoutControlGroup2.Text = "Moedas"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.txtUmCentavo
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(195, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "R$ 0,01 X"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(94, 19)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.txtCincoCentavo
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(195, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "R$ 0,05 X"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(94, 19)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.Control = Me.txtDezCentavos
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 68)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(195, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "R$ 0,10 X"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(94, 19)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.Control = Me.txtVinteCincoCentavos
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 102)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(195, 30)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "R$ 0,25 X"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(94, 19)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.Control = Me.txtCinquantaCentavos
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 136)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(195, 30)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "R$ 0,50 X"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(94, 19)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.Control = Me.txtUmReal
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 170)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(195, 30)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "R$ 1,00 X"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(94, 19)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.lblTotalUmCentavo
        Me.LayoutControlItem7.Location = New System.Drawing.Point(195, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.lblTotalCincoCentavos
        Me.LayoutControlItem8.Location = New System.Drawing.Point(195, 34)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.lblTotalDezCentavos
        Me.LayoutControlItem9.Location = New System.Drawing.Point(195, 68)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.lblTotalVinteCincoCentavos
        Me.LayoutControlItem10.Location = New System.Drawing.Point(195, 102)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.lblTotalCinquantaCentavos
        Me.LayoutControlItem11.Location = New System.Drawing.Point(195, 136)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.lblTotalUmReal
        Me.LayoutControlItem12.Location = New System.Drawing.Point(195, 170)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 250)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(323, 250)
        Me.LayoutControlGroup3.Text = "Notas"
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem13.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem13.Control = Me.txtDoisReais
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "R$ 2,00 X"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(94, 19)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem14.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem14.Control = Me.txtCincoReais
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "R$ 5,00 X"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(94, 19)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem15.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem15.Control = Me.txtDezReais
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 68)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Text = "R$ 10,00 X"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(94, 19)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem16.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem16.Control = Me.txtVinteReais
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 102)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "R$ 20,00 X"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(94, 19)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem17.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem17.Control = Me.txtCinquantaReais
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 136)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "R$ 50,00 X"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(94, 19)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem18.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem18.Control = Me.txtCemReais
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 170)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(195, 34)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.Text = "R$ 100,00 X"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(94, 19)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem19.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem19.Control = Me.lblTotalDoisReais
        Me.LayoutControlItem19.Location = New System.Drawing.Point(195, 0)
        Me.LayoutControlItem19.MaxSize = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem20.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem20.Control = Me.lblTotalCincoReais
        Me.LayoutControlItem20.Location = New System.Drawing.Point(195, 34)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem21.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem21.Control = Me.lblTotalDezReais
        Me.LayoutControlItem21.Location = New System.Drawing.Point(195, 68)
        Me.LayoutControlItem21.MaxSize = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem21.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem22.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem22.Control = Me.lblTotalVinteReais
        Me.LayoutControlItem22.Location = New System.Drawing.Point(195, 102)
        Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(76, 17)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem23.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem23.Control = Me.lblTotalCinquantaReais
        Me.LayoutControlItem23.Location = New System.Drawing.Point(195, 136)
        Me.LayoutControlItem23.MaxSize = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem23.MinSize = New System.Drawing.Size(76, 17)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem24.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem24.Control = Me.lbltotalCemReais
        Me.LayoutControlItem24.Location = New System.Drawing.Point(195, 170)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(76, 17)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(104, 34)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem28})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(323, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(236, 148)
        Me.LayoutControlGroup4.Text = "Resumo"
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem26.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem26.Control = Me.lblTotalGeral
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 68)
        Me.LayoutControlItem26.MaxSize = New System.Drawing.Size(311, 34)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(181, 17)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(212, 34)
        Me.LayoutControlItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem26.Text = "Total Geral"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(94, 19)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem27.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem27.Control = Me.lblTotalNotas
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem27.MaxSize = New System.Drawing.Size(311, 34)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(181, 17)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(212, 34)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem27.Text = "Total Notas"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(94, 19)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem28.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem28.Control = Me.lblTotalMoedas
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem28.MaxSize = New System.Drawing.Size(311, 34)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(167, 17)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(212, 34)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.Text = "Total Moedas"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(94, 19)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(323, 148)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(236, 88)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'frm_contador_notas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(603, 662)
        Me.ControlBox = False
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_contador_notas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Contador de Moedas e Notas"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtCemReais.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCinquantaReais.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVinteReais.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDezReais.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCincoReais.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDoisReais.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUmReal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCinquantaCentavos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVinteCincoCentavos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDezCentavos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCincoCentavo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUmCentavo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
