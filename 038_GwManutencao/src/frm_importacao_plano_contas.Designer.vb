<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_importacao_plano_contas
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
        Dim RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_importacao_plano_contas))
        Me.btnObterArquivo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImporta = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBaixaModelo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFechar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.grdControlImpPlano = New DevExpress.XtraGrid.GridControl()
        Me.grdViewImpPlano = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cboEmpresa = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboSetorFincanceiro = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        CType(RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlImpPlano, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewImpPlano, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSetorFincanceiro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        RibbonControl.AllowKeyTips = False
        RibbonControl.AllowMdiChildButtons = False
        RibbonControl.AllowMinimizeRibbon = False
        RibbonControl.AllowTrimPageText = False
        RibbonControl.CausesValidation = False
        RibbonControl.ExpandCollapseItem.Id = 0
        RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {RibbonControl.ExpandCollapseItem, Me.btnObterArquivo, Me.btnImporta, Me.btnBaixaModelo, Me.btnFechar})
        RibbonControl.Location = New System.Drawing.Point(0, 0)
        RibbonControl.MaxItemId = 5
        RibbonControl.MdiMergeStyle = DevExpress.XtraBars.Ribbon.RibbonMdiMergeStyle.Always
        RibbonControl.Name = "RibbonControl1"
        RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        RibbonControl.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        RibbonControl.ShowCategoryInCaption = False
        RibbonControl.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        RibbonControl.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        RibbonControl.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[False]
        RibbonControl.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        RibbonControl.ShowQatLocationSelector = False
        RibbonControl.ShowToolbarCustomizeItem = False
        RibbonControl.Size = New System.Drawing.Size(952, 93)
        RibbonControl.Toolbar.ShowCustomizeItem = False
        RibbonControl.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnObterArquivo
        '
        Me.btnObterArquivo.Caption = "Obter Arquivo(F3)"
        Me.btnObterArquivo.Id = 1
        Me.btnObterArquivo.ImageOptions.Image = CType(resources.GetObject("btnObterArquivo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnObterArquivo.ImageOptions.LargeImage = CType(resources.GetObject("btnObterArquivo.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnObterArquivo.Name = "btnObterArquivo"
        '
        'btnImporta
        '
        Me.btnImporta.Caption = "Importar(F5)"
        Me.btnImporta.Id = 2
        Me.btnImporta.ImageOptions.Image = CType(resources.GetObject("btnImporta.ImageOptions.Image"), System.Drawing.Image)
        Me.btnImporta.ImageOptions.LargeImage = CType(resources.GetObject("btnImporta.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnImporta.Name = "btnImporta"
        '
        'btnBaixaModelo
        '
        Me.btnBaixaModelo.Caption = "Baixar Modelo(F7)"
        Me.btnBaixaModelo.Id = 3
        Me.btnBaixaModelo.ImageOptions.Image = CType(resources.GetObject("btnBaixaModelo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBaixaModelo.ImageOptions.LargeImage = CType(resources.GetObject("btnBaixaModelo.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBaixaModelo.Name = "btnBaixaModelo"
        '
        'btnFechar
        '
        Me.btnFechar.Caption = "Fechar(Esc)"
        Me.btnFechar.Id = 4
        Me.btnFechar.ImageOptions.Image = CType(resources.GetObject("btnFechar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFechar.ImageOptions.LargeImage = CType(resources.GetObject("btnFechar.ImageOptions.LargeImage"), System.Drawing.Image)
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
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnObterArquivo)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnImporta)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnBaixaModelo)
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
        'grdControlImpPlano
        '
        Me.grdControlImpPlano.Location = New System.Drawing.Point(3, 161)
        Me.grdControlImpPlano.MainView = Me.grdViewImpPlano
        Me.grdControlImpPlano.MenuManager = RibbonControl
        Me.grdControlImpPlano.Name = "grdControlImpPlano"
        Me.grdControlImpPlano.Size = New System.Drawing.Size(953, 515)
        Me.grdControlImpPlano.TabIndex = 1
        Me.grdControlImpPlano.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewImpPlano})
        '
        'grdViewImpPlano
        '
        Me.grdViewImpPlano.GridControl = Me.grdControlImpPlano
        Me.grdViewImpPlano.Name = "grdViewImpPlano"
        '
        'cboEmpresa
        '
        Me.cboEmpresa.Location = New System.Drawing.Point(12, 123)
        Me.cboEmpresa.MenuManager = RibbonControl
        Me.cboEmpresa.Name = "cboEmpresa"
        Me.cboEmpresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEmpresa.Size = New System.Drawing.Size(210, 20)
        Me.cboEmpresa.TabIndex = 4
        '
        'cboSetorFincanceiro
        '
        Me.cboSetorFincanceiro.Location = New System.Drawing.Point(268, 123)
        Me.cboSetorFincanceiro.MenuManager = RibbonControl
        Me.cboSetorFincanceiro.Name = "cboSetorFincanceiro"
        Me.cboSetorFincanceiro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSetorFincanceiro.Size = New System.Drawing.Size(199, 20)
        Me.cboSetorFincanceiro.TabIndex = 5
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(13, 103)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(89, 13)
        Me.LabelControl1.TabIndex = 6
        Me.LabelControl1.Text = "Selecione empresa"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(268, 103)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl2.TabIndex = 7
        Me.LabelControl2.Text = "Setor Financeiro"
        '
        'frm_importacao_plano_contas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(952, 673)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.cboSetorFincanceiro)
        Me.Controls.Add(Me.cboEmpresa)
        Me.Controls.Add(Me.grdControlImpPlano)
        Me.Controls.Add(RibbonControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_importacao_plano_contas"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importação Plano de Contas"
        CType(RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlImpPlano, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewImpPlano, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSetorFincanceiro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grdControlImpPlano As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewImpPlano As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnObterArquivo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImporta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnBaixaModelo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFechar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cboEmpresa As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboSetorFincanceiro As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
End Class
