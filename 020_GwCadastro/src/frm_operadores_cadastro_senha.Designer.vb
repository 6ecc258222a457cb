<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_operadores_cadastro_senha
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_operadores_cadastro_senha))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rbnGrpBtnGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnGrpBtnVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnStatusBarCadastroSenha = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.txtconfirmaSenha = New DevExpress.XtraEditors.TextEdit()
        Me.txtSenhaNova = New DevExpress.XtraEditors.TextEdit()
        Me.txtSenhaAtual = New DevExpress.XtraEditors.TextEdit()
        Me.lcBaseGrupo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTxtSenhaAtual = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtNovaSenha = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtConfirmaSenha = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.txtconfirmaSenha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSenhaNova.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSenhaAtual.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtSenhaAtual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtNovaSenha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtConfirmaSenha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[False]
        '
        '
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnGravar, Me.btnVoltar, Me.lblEmpresa})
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
        Me.RibbonControl1.Size = New System.Drawing.Size(199, 77)
        Me.RibbonControl1.StatusBar = Me.rbnStatusBarCadastroSenha
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Inserir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGravar.Id = 1
        Me.btnGravar.ImageOptions.LargeImage = My.Resources.Resources.save
        Me.btnGravar.Name = "btnGravar"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Id = 2
        Me.btnVoltar.ImageOptions.LargeImage = My.Resources.Resources.voltar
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
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rbnGrpBtnGravar, Me.rbnGrpBtnVoltar})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'rbnGrpBtnGravar
        '
        Me.rbnGrpBtnGravar.AllowTextClipping = False
        Me.rbnGrpBtnGravar.ItemLinks.Add(Me.btnGravar)
        Me.rbnGrpBtnGravar.Name = "rbnGrpBtnGravar"
        Me.rbnGrpBtnGravar.ShowCaptionButton = False
        '
        'rbnGrpBtnVoltar
        '
        Me.rbnGrpBtnVoltar.AllowTextClipping = False
        Me.rbnGrpBtnVoltar.ItemLinks.Add(Me.btnVoltar)
        Me.rbnGrpBtnVoltar.Name = "rbnGrpBtnVoltar"
        Me.rbnGrpBtnVoltar.ShowCaptionButton = False
        '
        'rbnStatusBarCadastroSenha
        '
        Me.rbnStatusBarCadastroSenha.ItemLinks.Add(Me.lblEmpresa)
        Me.rbnStatusBarCadastroSenha.Location = New System.Drawing.Point(0, 263)
        Me.rbnStatusBarCadastroSenha.Name = "rbnStatusBarCadastroSenha"
        Me.rbnStatusBarCadastroSenha.Ribbon = Me.RibbonControl1
        Me.rbnStatusBarCadastroSenha.Size = New System.Drawing.Size(199, 27)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.txtconfirmaSenha)
        Me.lcBase.Controls.Add(Me.txtSenhaNova)
        Me.lcBase.Controls.Add(Me.txtSenhaAtual)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 77)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(247, 1, 650, 400))
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcBaseGrupo
        Me.lcBase.Size = New System.Drawing.Size(199, 186)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'txtconfirmaSenha
        '
        Me.txtconfirmaSenha.Location = New System.Drawing.Point(24, 118)
        Me.txtconfirmaSenha.MenuManager = Me.RibbonControl1
        Me.txtconfirmaSenha.Name = "txtconfirmaSenha"
        Me.txtconfirmaSenha.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtconfirmaSenha.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtconfirmaSenha.Properties.UseSystemPasswordChar = True
        Me.txtconfirmaSenha.Size = New System.Drawing.Size(151, 20)
        Me.txtconfirmaSenha.TabIndex = 2
        '
        'txtSenhaNova
        '
        Me.txtSenhaNova.EnterMoveNextControl = True
        Me.txtSenhaNova.Location = New System.Drawing.Point(24, 79)
        Me.txtSenhaNova.MenuManager = Me.RibbonControl1
        Me.txtSenhaNova.Name = "txtSenhaNova"
        Me.txtSenhaNova.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSenhaNova.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSenhaNova.Properties.UseSystemPasswordChar = True
        Me.txtSenhaNova.Size = New System.Drawing.Size(151, 20)
        Me.txtSenhaNova.TabIndex = 1
        '
        'txtSenhaAtual
        '
        Me.txtSenhaAtual.EnterMoveNextControl = True
        Me.txtSenhaAtual.Location = New System.Drawing.Point(24, 40)
        Me.txtSenhaAtual.MenuManager = Me.RibbonControl1
        Me.txtSenhaAtual.Name = "txtSenhaAtual"
        Me.txtSenhaAtual.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSenhaAtual.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSenhaAtual.Properties.UseSystemPasswordChar = True
        Me.txtSenhaAtual.Size = New System.Drawing.Size(151, 20)
        Me.txtSenhaAtual.TabIndex = 0
        '
        'lcBaseGrupo
        '
        Me.lcBaseGrupo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcBaseGrupo.GroupBordersVisible = False
        Me.lcBaseGrupo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.lcBaseGrupo.Name = "Root"
        Me.lcBaseGrupo.Size = New System.Drawing.Size(199, 186)
        Me.lcBaseGrupo.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup1
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(179, 166)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTxtSenhaAtual, Me.lciTxtNovaSenha, Me.lciTxtConfirmaSenha})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(155, 142)
        '
        'lciTxtSenhaAtual
        '
        Me.lciTxtSenhaAtual.Control = Me.txtSenhaAtual
        Me.lciTxtSenhaAtual.Location = New System.Drawing.Point(0, 0)
        Me.lciTxtSenhaAtual.MinSize = New System.Drawing.Size(154, 24)
        Me.lciTxtSenhaAtual.Name = "lciTxtSenhaAtual"
        Me.lciTxtSenhaAtual.Size = New System.Drawing.Size(155, 39)
        Me.lciTxtSenhaAtual.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtSenhaAtual.Text = "Senha Atual"
        Me.lciTxtSenhaAtual.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtSenhaAtual.TextSize = New System.Drawing.Size(76, 13)
        '
        'lciTxtNovaSenha
        '
        Me.lciTxtNovaSenha.Control = Me.txtSenhaNova
        Me.lciTxtNovaSenha.Location = New System.Drawing.Point(0, 39)
        Me.lciTxtNovaSenha.MinSize = New System.Drawing.Size(154, 24)
        Me.lciTxtNovaSenha.Name = "lciTxtNovaSenha"
        Me.lciTxtNovaSenha.Size = New System.Drawing.Size(155, 39)
        Me.lciTxtNovaSenha.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtNovaSenha.Text = "Nova Senha"
        Me.lciTxtNovaSenha.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtNovaSenha.TextSize = New System.Drawing.Size(76, 13)
        '
        'lciTxtConfirmaSenha
        '
        Me.lciTxtConfirmaSenha.Control = Me.txtconfirmaSenha
        Me.lciTxtConfirmaSenha.Location = New System.Drawing.Point(0, 78)
        Me.lciTxtConfirmaSenha.MinSize = New System.Drawing.Size(100, 40)
        Me.lciTxtConfirmaSenha.Name = "lciTxtConfirmaSenha"
        Me.lciTxtConfirmaSenha.Size = New System.Drawing.Size(155, 64)
        Me.lciTxtConfirmaSenha.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtConfirmaSenha.Text = "Confirma Senha"
        Me.lciTxtConfirmaSenha.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtConfirmaSenha.TextSize = New System.Drawing.Size(76, 13)
        '
        'frm_operadores_cadastro_senha
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(199, 290)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.rbnStatusBarCadastroSenha)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_operadores_cadastro_senha"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de senha"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.txtconfirmaSenha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSenhaNova.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSenhaAtual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtSenhaAtual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtNovaSenha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtConfirmaSenha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rbnStatusBarCadastroSenha As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbnGrpBtnGravar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbnGrpBtnVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txtconfirmaSenha As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSenhaNova As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSenhaAtual As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcBaseGrupo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciTxtSenhaAtual As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTxtNovaSenha As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTxtConfirmaSenha As DevExpress.XtraLayout.LayoutControlItem
End Class
