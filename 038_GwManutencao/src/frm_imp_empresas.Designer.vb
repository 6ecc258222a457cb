<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_imp_empresas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_imp_empresas))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnFechar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnObterModelo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnObterArquivo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImporta = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grdControlEmpresa = New DevExpress.XtraGrid.GridControl()
        Me.grdViewEmpresa = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowKeyTips = False
        Me.RibbonControl1.AllowMdiChildButtons = False
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.AllowTrimPageText = False
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnFechar, Me.btnObterModelo, Me.btnObterArquivo, Me.BarButtonItem2, Me.btnImporta})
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
        Me.RibbonControl1.Size = New System.Drawing.Size(1264, 93)
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        Me.RibbonControl1.TransparentEditorsMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'btnFechar
        '
        Me.btnFechar.Caption = "Fechar(ESC)"
        Me.btnFechar.Id = 1
        Me.btnFechar.ImageOptions.Image = CType(resources.GetObject("btnFechar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFechar.ImageOptions.LargeImage = CType(resources.GetObject("btnFechar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFechar.Name = "btnFechar"
        '
        'btnObterModelo
        '
        Me.btnObterModelo.Caption = "Obter Modelo(F7)"
        Me.btnObterModelo.Id = 2
        Me.btnObterModelo.ImageOptions.Image = CType(resources.GetObject("btnObterModelo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnObterModelo.ImageOptions.LargeImage = CType(resources.GetObject("btnObterModelo.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnObterModelo.Name = "btnObterModelo"
        '
        'btnObterArquivo
        '
        Me.btnObterArquivo.Caption = "Obter Arquivo(F3)"
        Me.btnObterArquivo.Id = 3
        Me.btnObterArquivo.ImageOptions.Image = CType(resources.GetObject("btnObterArquivo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnObterArquivo.ImageOptions.LargeImage = CType(resources.GetObject("btnObterArquivo.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnObterArquivo.Name = "btnObterArquivo"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Obter Arquivo(F3)"
        Me.BarButtonItem2.Id = 4
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'btnImporta
        '
        Me.btnImporta.Caption = "Importa(F5)"
        Me.btnImporta.Id = 5
        Me.btnImporta.ImageOptions.Image = CType(resources.GetObject("btnImporta.ImageOptions.Image"), System.Drawing.Image)
        Me.btnImporta.ImageOptions.LargeImage = CType(resources.GetObject("btnImporta.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnImporta.Name = "btnImporta"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup2, Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnObterArquivo)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnImporta)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnObterModelo)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnFechar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'grdControlEmpresa
        '
        Me.grdControlEmpresa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlEmpresa.Location = New System.Drawing.Point(0, 93)
        Me.grdControlEmpresa.MainView = Me.grdViewEmpresa
        Me.grdControlEmpresa.Margin = New System.Windows.Forms.Padding(100)
        Me.grdControlEmpresa.MaximumSize = New System.Drawing.Size(3000, 3000)
        Me.grdControlEmpresa.MenuManager = Me.RibbonControl1
        Me.grdControlEmpresa.MinimumSize = New System.Drawing.Size(1264, 629)
        Me.grdControlEmpresa.Name = "grdControlEmpresa"
        Me.grdControlEmpresa.Padding = New System.Windows.Forms.Padding(10)
        Me.grdControlEmpresa.Size = New System.Drawing.Size(1264, 636)
        Me.grdControlEmpresa.TabIndex = 1
        Me.grdControlEmpresa.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewEmpresa})
        '
        'grdViewEmpresa
        '
        Me.grdViewEmpresa.GridControl = Me.grdControlEmpresa
        Me.grdViewEmpresa.Name = "grdViewEmpresa"
        '
        'frm_imp_empresas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 729)
        Me.ControlBox = False
        Me.Controls.Add(Me.grdControlEmpresa)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_imp_empresas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importação empresas"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnFechar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnObterModelo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnObterArquivo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImporta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grdControlEmpresa As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewEmpresa As DevExpress.XtraGrid.Views.Grid.GridView
End Class
