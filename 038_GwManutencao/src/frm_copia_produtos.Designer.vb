<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_copia_produtos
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
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_copia_produtos))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.gridProdutos = New DevExpress.XtraGrid.GridControl()
        Me.gridViewProdutos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnFechar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAlterar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCarregar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnConsulta = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.chb_deletarProdutosDestino = New DevExpress.XtraEditors.CheckEdit()
        Me.cboEmpresa = New DevExpress.XtraEditors.LookUpEdit()
        Me.cboDestino = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.gridProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridViewProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chb_deletarProdutosDestino.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDestino.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gridProdutos
        '
        resources.ApplyResources(Me.gridProdutos, "gridProdutos")
        Me.gridProdutos.MainView = Me.gridViewProdutos
        Me.gridProdutos.MenuManager = Me.RibbonControl1
        Me.gridProdutos.Name = "gridProdutos"
        Me.gridProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridViewProdutos})
        '
        'gridViewProdutos
        '
        Me.gridViewProdutos.GridControl = Me.gridProdutos
        Me.gridViewProdutos.Name = "gridViewProdutos"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnFechar, Me.btnAlterar, Me.btnCarregar, Me.btnConsulta})
        resources.ApplyResources(Me.RibbonControl1, "RibbonControl1")
        Me.RibbonControl1.MaxItemId = 5
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.ShowQatLocationSelector = False
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnFechar
        '
        resources.ApplyResources(Me.btnFechar, "btnFechar")
        Me.btnFechar.Id = 1
        Me.btnFechar.ImageOptions.Image = CType(resources.GetObject("btnFechar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFechar.ImageOptions.LargeImage = CType(resources.GetObject("btnFechar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFechar.Name = "btnFechar"
        '
        'btnAlterar
        '
        resources.ApplyResources(Me.btnAlterar, "btnAlterar")
        Me.btnAlterar.Id = 2
        Me.btnAlterar.ImageOptions.Image = CType(resources.GetObject("btnAlterar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAlterar.ImageOptions.LargeImage = CType(resources.GetObject("btnAlterar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnAlterar.Name = "btnAlterar"
        '
        'btnCarregar
        '
        resources.ApplyResources(Me.btnCarregar, "btnCarregar")
        Me.btnCarregar.Id = 3
        Me.btnCarregar.ImageOptions.Image = CType(resources.GetObject("btnCarregar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCarregar.ImageOptions.LargeImage = CType(resources.GetObject("btnCarregar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnCarregar.Name = "btnCarregar"
        '
        'btnConsulta
        '
        resources.ApplyResources(Me.btnConsulta, "btnConsulta")
        Me.btnConsulta.Id = 4
        Me.btnConsulta.ImageOptions.Image = CType(resources.GetObject("btnConsulta.ImageOptions.Image"), System.Drawing.Image)
        Me.btnConsulta.ImageOptions.LargeImage = CType(resources.GetObject("btnConsulta.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnConsulta.Name = "btnConsulta"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup4, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        resources.ApplyResources(Me.RibbonPage1, "RibbonPage1")
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnConsulta)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnAlterar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnCarregar)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnFechar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'chb_deletarProdutosDestino
        '
        resources.ApplyResources(Me.chb_deletarProdutosDestino, "chb_deletarProdutosDestino")
        Me.chb_deletarProdutosDestino.MenuManager = Me.RibbonControl1
        Me.chb_deletarProdutosDestino.Name = "chb_deletarProdutosDestino"
        Me.chb_deletarProdutosDestino.Properties.Appearance.Font = CType(resources.GetObject("chb_deletarProdutosDestino.Properties.Appearance.Font"), System.Drawing.Font)
        Me.chb_deletarProdutosDestino.Properties.Appearance.Options.UseFont = True
        Me.chb_deletarProdutosDestino.Properties.Caption = resources.GetString("chb_deletarProdutosDestino.Properties.Caption")
        '
        'cboEmpresa
        '
        resources.ApplyResources(Me.cboEmpresa, "cboEmpresa")
        Me.cboEmpresa.MenuManager = Me.RibbonControl1
        Me.cboEmpresa.Name = "cboEmpresa"
        Me.cboEmpresa.Properties.Appearance.Font = CType(resources.GetObject("cboEmpresa.Properties.Appearance.Font"), System.Drawing.Font)
        Me.cboEmpresa.Properties.Appearance.Options.UseFont = True
        Me.cboEmpresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("cboEmpresa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cboEmpresa.Properties.NullText = resources.GetString("cboEmpresa.Properties.NullText")
        '
        'cboDestino
        '
        resources.ApplyResources(Me.cboDestino, "cboDestino")
        Me.cboDestino.MenuManager = Me.RibbonControl1
        Me.cboDestino.Name = "cboDestino"
        Me.cboDestino.Properties.Appearance.Font = CType(resources.GetObject("cboDestino.Properties.Appearance.Font"), System.Drawing.Font)
        Me.cboDestino.Properties.Appearance.Options.UseFont = True
        Me.cboDestino.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("cboDestino.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cboDestino.Properties.NullText = resources.GetString("cboDestino.Properties.NullText")
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = CType(resources.GetObject("LabelControl2.Appearance.Font"), System.Drawing.Font)
        Me.LabelControl2.Appearance.Options.UseFont = True
        resources.ApplyResources(Me.LabelControl2, "LabelControl2")
        Me.LabelControl2.Name = "LabelControl2"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = CType(resources.GetObject("LabelControl1.Appearance.Font"), System.Drawing.Font)
        Me.LabelControl1.Appearance.Options.UseFont = True
        resources.ApplyResources(Me.LabelControl1, "LabelControl1")
        Me.LabelControl1.Name = "LabelControl1"
        '
        'frm_copia_produtos
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable
        Me.ControlBox = False
        Me.Controls.Add(Me.cboDestino)
        Me.Controls.Add(Me.cboEmpresa)
        Me.Controls.Add(Me.chb_deletarProdutosDestino)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.gridProdutos)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_copia_produtos"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        CType(Me.gridProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridViewProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chb_deletarProdutosDestino.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDestino.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents gridProdutos As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridViewProdutos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents chb_deletarProdutosDestino As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents btnFechar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAlterar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCarregar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnConsulta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cboEmpresa As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cboDestino As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
End Class
