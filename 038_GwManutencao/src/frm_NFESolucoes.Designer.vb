<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_NFESolucoes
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
        Dim RibbonMinimizedControlBox As DevExpress.XtraBars.Ribbon.RibbonControl
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_NFESolucoes))
        Me.btnBuscarXML = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFechar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGrabar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_n_nota = New System.Windows.Forms.Label()
        Me.lblEmissao = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.gridProdutos = New DevExpress.XtraGrid.GridControl()
        Me.gridviewProdutos = New DevExpress.XtraGrid.Views.Grid.GridView()
        RibbonMinimizedControlBox = New DevExpress.XtraBars.Ribbon.RibbonControl()
        CType(RibbonMinimizedControlBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridviewProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonMinimizedControlBox
        '
        RibbonMinimizedControlBox.AllowKeyTips = False
        RibbonMinimizedControlBox.AllowMdiChildButtons = False
        RibbonMinimizedControlBox.AllowMinimizeRibbon = False
        RibbonMinimizedControlBox.AllowTrimPageText = False
        RibbonMinimizedControlBox.CausesValidation = False
        RibbonMinimizedControlBox.ExpandCollapseItem.Id = 0
        RibbonMinimizedControlBox.Items.AddRange(New DevExpress.XtraBars.BarItem() {RibbonMinimizedControlBox.ExpandCollapseItem, Me.btnBuscarXML, Me.btnFechar, Me.btnGrabar})
        RibbonMinimizedControlBox.Location = New System.Drawing.Point(0, 0)
        RibbonMinimizedControlBox.MaxItemId = 4
        RibbonMinimizedControlBox.Name = "RibbonControl1"
        RibbonMinimizedControlBox.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        RibbonMinimizedControlBox.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        RibbonMinimizedControlBox.ShowCategoryInCaption = False
        RibbonMinimizedControlBox.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        RibbonMinimizedControlBox.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        RibbonMinimizedControlBox.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[False]
        RibbonMinimizedControlBox.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        RibbonMinimizedControlBox.ShowQatLocationSelector = False
        RibbonMinimizedControlBox.ShowToolbarCustomizeItem = False
        RibbonMinimizedControlBox.Size = New System.Drawing.Size(800, 94)
        RibbonMinimizedControlBox.Toolbar.ShowCustomizeItem = False
        RibbonMinimizedControlBox.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        RibbonMinimizedControlBox.TransparentEditorsMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'btnBuscarXML
        '
        Me.btnBuscarXML.Caption = "Buscar XML (F7)"
        Me.btnBuscarXML.Id = 1
        Me.btnBuscarXML.ImageOptions.Image = CType(resources.GetObject("btnBuscarXML.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBuscarXML.ImageOptions.LargeImage = CType(resources.GetObject("btnBuscarXML.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBuscarXML.Name = "btnBuscarXML"
        '
        'btnFechar
        '
        Me.btnFechar.Caption = "Fechar(ESC)"
        Me.btnFechar.Id = 2
        Me.btnFechar.ImageOptions.Image = CType(resources.GetObject("btnFechar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFechar.ImageOptions.LargeImage = CType(resources.GetObject("btnFechar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFechar.Name = "btnFechar"
        '
        'btnGrabar
        '
        Me.btnGrabar.Caption = "Gravar(F5)"
        Me.btnGrabar.Id = 3
        Me.btnGrabar.ImageOptions.Image = CType(resources.GetObject("btnGrabar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGrabar.ImageOptions.LargeImage = CType(resources.GetObject("btnGrabar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnGrabar.Name = "btnGrabar"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup3, Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnGrabar)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnBuscarXML)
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.25!)
        Me.Label1.Location = New System.Drawing.Point(12, 111)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 21)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Nº da NFe:"
        '
        'lbl_n_nota
        '
        Me.lbl_n_nota.Font = New System.Drawing.Font("Tahoma", 12.25!)
        Me.lbl_n_nota.Location = New System.Drawing.Point(110, 111)
        Me.lbl_n_nota.Name = "lbl_n_nota"
        Me.lbl_n_nota.Size = New System.Drawing.Size(88, 17)
        Me.lbl_n_nota.TabIndex = 3
        '
        'lblEmissao
        '
        Me.lblEmissao.Font = New System.Drawing.Font("Tahoma", 12.25!)
        Me.lblEmissao.Location = New System.Drawing.Point(328, 111)
        Me.lblEmissao.Name = "lblEmissao"
        Me.lblEmissao.Size = New System.Drawing.Size(136, 18)
        Me.lblEmissao.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.25!)
        Me.Label3.Location = New System.Drawing.Point(204, 111)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(118, 21)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Data emissão:"
        '
        'gridProdutos
        '
        Me.gridProdutos.Location = New System.Drawing.Point(0, 143)
        Me.gridProdutos.MainView = Me.gridviewProdutos
        Me.gridProdutos.MenuManager = RibbonMinimizedControlBox
        Me.gridProdutos.Name = "gridProdutos"
        Me.gridProdutos.Size = New System.Drawing.Size(799, 364)
        Me.gridProdutos.TabIndex = 7
        Me.gridProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridviewProdutos})
        '
        'gridviewProdutos
        '
        Me.gridviewProdutos.GridControl = Me.gridProdutos
        Me.gridviewProdutos.Name = "gridviewProdutos"
        '
        'frm_NFESolucoes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 507)
        Me.ControlBox = False
        Me.Controls.Add(Me.gridProdutos)
        Me.Controls.Add(Me.lblEmissao)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl_n_nota)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(RibbonMinimizedControlBox)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_NFESolucoes"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Carregar Nfe"
        CType(RibbonMinimizedControlBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridviewProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents btnBuscarXML As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFechar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents Label1 As Label
    Friend WithEvents lbl_n_nota As Label
    Friend WithEvents lblEmissao As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents gridProdutos As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridviewProdutos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnGrabar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
