<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_selecao_empresa_novo
    Inherits System.Windows.Forms.Form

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
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnMarcaTodos = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDesmarcaTodos = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlEmpresas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewEmpresas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lciLcBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGrdEmpresa = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlEmpresas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewEmpresas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup5})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnNovo)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo (F3)"
        Me.btnNovo.Id = 2
        Me.btnNovo.ImageOptions.LargeImage = My.Resources.Resources._new
        Me.btnNovo.LargeWidth = 50
        Me.btnNovo.Name = "btnNovo"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnGravar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Gravar (F5)"
        Me.btnGravar.Id = 3
        Me.btnGravar.ImageOptions.LargeImage = My.Resources.Resources.save
        Me.btnGravar.Name = "btnGravar"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnMarcaTodos)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'btnMarcaTodos
        '
        Me.btnMarcaTodos.Caption = "Todos (F6)"
        Me.btnMarcaTodos.Id = 4
        Me.btnMarcaTodos.ImageOptions.LargeImage = My.Resources.Resources.check
        Me.btnMarcaTodos.Name = "btnMarcaTodos"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar (Esc)"
        Me.btnVoltar.Id = 6
        Me.btnVoltar.ImageOptions.LargeImage = My.Resources.Resources.voltar
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnDesmarcaTodos
        '
        Me.btnDesmarcaTodos.Caption = "Nenhum (F7)"
        Me.btnDesmarcaTodos.Id = 5
        Me.btnDesmarcaTodos.ImageOptions.LargeImage = My.Resources.Resources.unCheck
        Me.btnDesmarcaTodos.Name = "btnDesmarcaTodos"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarButtonItem1, Me.btnNovo, Me.btnGravar, Me.btnMarcaTodos, Me.btnDesmarcaTodos, Me.btnVoltar})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 7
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
        Me.RibbonControl1.Size = New System.Drawing.Size(453, 77)
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'lcBase
        '
        Me.lcBase.Controls.Add(Me.grdControlEmpresas)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 77)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.Root = Me.lciLcBase
        Me.lcBase.Size = New System.Drawing.Size(453, 385)
        Me.lcBase.TabIndex = 1
        Me.lcBase.Text = "LayoutControl1"
        '
        'grdControlEmpresas
        '
        Me.grdControlEmpresas.Location = New System.Drawing.Point(12, 12)
        Me.grdControlEmpresas.MainView = Me.grdViewEmpresas
        Me.grdControlEmpresas.MenuManager = Me.RibbonControl1
        Me.grdControlEmpresas.Name = "grdControlEmpresas"
        Me.grdControlEmpresas.Size = New System.Drawing.Size(429, 361)
        Me.grdControlEmpresas.TabIndex = 4
        Me.grdControlEmpresas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewEmpresas})
        '
        'grdViewEmpresas
        '
        Me.grdViewEmpresas.GridControl = Me.grdControlEmpresas
        Me.grdViewEmpresas.Name = "grdViewEmpresas"
        Me.grdViewEmpresas.OptionsBehavior.SmartVertScrollBar = False
        Me.grdViewEmpresas.OptionsSelection.MultiSelect = True
        Me.grdViewEmpresas.OptionsView.ShowGroupPanel = False
        '
        'lciLcBase
        '
        Me.lciLcBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lciLcBase.GroupBordersVisible = False
        Me.lciLcBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGrdEmpresa})
        Me.lciLcBase.Name = "lciLcBase"
        Me.lciLcBase.Size = New System.Drawing.Size(453, 385)
        Me.lciLcBase.TextVisible = False
        '
        'lciGrdEmpresa
        '
        Me.lciGrdEmpresa.Control = Me.grdControlEmpresas
        Me.lciGrdEmpresa.Location = New System.Drawing.Point(0, 0)
        Me.lciGrdEmpresa.Name = "lciGrdEmpresa"
        Me.lciGrdEmpresa.Size = New System.Drawing.Size(433, 365)
        Me.lciGrdEmpresa.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrdEmpresa.TextVisible = False
        '
        'frm_selecao_empresa_novo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(453, 462)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_selecao_empresa_novo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Seleção de Empresas"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlEmpresas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewEmpresas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLcBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnMarcaTodos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDesmarcaTodos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents grdControlEmpresas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewEmpresas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lciLcBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciGrdEmpresa As DevExpress.XtraLayout.LayoutControlItem
End Class
