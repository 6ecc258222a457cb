<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_deletar_fechamento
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_deletar_fechamento))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonGroup1 = New DevExpress.XtraBars.BarButtonGroup()
        Me.BarButtonGroup2 = New DevExpress.XtraBars.BarButtonGroup()
        Me.BarButtonGroup3 = New DevExpress.XtraBars.BarButtonGroup()
        Me.btnConsultar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDeletar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFechar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNewConsulta = New DevExpress.XtraBars.BarButtonItem()
        Me.btn_alterar_fechamento = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup10 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup13 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup11 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup12 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup9 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.PrgAguarde = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.grdControlDeletarFechamento = New DevExpress.XtraGrid.GridControl()
        Me.grdViewDeletarFechamento = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cboEmpresa = New DevExpress.XtraEditors.LookUpEdit()
        Me.cboDateInicial = New DevExpress.XtraEditors.DateEdit()
        Me.cboDateFinal = New DevExpress.XtraEditors.DateEdit()
        Me.Label_Empresa = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.grdControlDeletarFechamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewDeletarFechamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDateInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDateInicial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDateFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDateFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FormAssistant1
        '
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.ShowCaptionButton = False
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.ShowCaptionButton = False
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarButtonItem1, Me.BarButtonGroup1, Me.BarButtonGroup2, Me.BarButtonGroup3, Me.btnConsultar, Me.btnDeletar, Me.btnFechar, Me.btnNewConsulta, Me.btn_alterar_fechamento})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 13
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.ShowOnMultiplePages
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 95)
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        Me.RibbonControl1.TransparentEditorsMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Nova Consultar (F3)"
        Me.BarButtonItem1.Id = 4
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonGroup1
        '
        Me.BarButtonGroup1.Caption = "BarButtonGroup1"
        Me.BarButtonGroup1.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.BarButtonGroup1.Id = 5
        Me.BarButtonGroup1.Name = "BarButtonGroup1"
        '
        'BarButtonGroup2
        '
        Me.BarButtonGroup2.Caption = "BarButtonGroup2"
        Me.BarButtonGroup2.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.BarButtonGroup2.Id = 6
        Me.BarButtonGroup2.Name = "BarButtonGroup2"
        '
        'BarButtonGroup3
        '
        Me.BarButtonGroup3.Caption = "BarButtonGroup3"
        Me.BarButtonGroup3.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.BarButtonGroup3.Id = 7
        Me.BarButtonGroup3.Name = "BarButtonGroup3"
        '
        'btnConsultar
        '
        Me.btnConsultar.Caption = "Consultar (F5)"
        Me.btnConsultar.Id = 8
        Me.btnConsultar.ImageOptions.Image = CType(resources.GetObject("btnConsultar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnConsultar.ImageOptions.LargeImage = CType(resources.GetObject("btnConsultar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnConsultar.Name = "btnConsultar"
        '
        'btnDeletar
        '
        Me.btnDeletar.Caption = "Deletar Fechamento (F11)"
        Me.btnDeletar.Id = 9
        Me.btnDeletar.ImageOptions.Image = CType(resources.GetObject("btnDeletar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDeletar.ImageOptions.LargeImage = CType(resources.GetObject("btnDeletar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDeletar.Name = "btnDeletar"
        '
        'btnFechar
        '
        Me.btnFechar.Caption = "Voltar (Esc)"
        Me.btnFechar.Id = 10
        Me.btnFechar.ImageOptions.Image = CType(resources.GetObject("btnFechar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFechar.ImageOptions.LargeImage = CType(resources.GetObject("btnFechar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFechar.Name = "btnFechar"
        '
        'btnNewConsulta
        '
        Me.btnNewConsulta.Caption = "Nova Consulta (F3)"
        Me.btnNewConsulta.Id = 11
        Me.btnNewConsulta.ImageOptions.Image = CType(resources.GetObject("btnNewConsulta.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNewConsulta.ImageOptions.LargeImage = CType(resources.GetObject("btnNewConsulta.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnNewConsulta.Name = "btnNewConsulta"
        '
        'btn_alterar_fechamento
        '
        Me.btn_alterar_fechamento.Caption = "Alterar Fechamento (F9)"
        Me.btn_alterar_fechamento.Id = 12
        Me.btn_alterar_fechamento.ImageOptions.Image = CType(resources.GetObject("btn_alterar_fechamento.ImageOptions.Image"), System.Drawing.Image)
        Me.btn_alterar_fechamento.ImageOptions.LargeImage = CType(resources.GetObject("btn_alterar_fechamento.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btn_alterar_fechamento.Name = "btn_alterar_fechamento"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup10, Me.RibbonPageGroup13, Me.RibbonPageGroup11, Me.RibbonPageGroup12})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnNewConsulta)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup10
        '
        Me.RibbonPageGroup10.ItemLinks.Add(Me.btnConsultar)
        Me.RibbonPageGroup10.Name = "RibbonPageGroup10"
        Me.RibbonPageGroup10.ShowCaptionButton = False
        '
        'RibbonPageGroup13
        '
        Me.RibbonPageGroup13.AllowTextClipping = False
        Me.RibbonPageGroup13.ItemLinks.Add(Me.btn_alterar_fechamento)
        Me.RibbonPageGroup13.Name = "RibbonPageGroup13"
        Me.RibbonPageGroup13.ShowCaptionButton = False
        '
        'RibbonPageGroup11
        '
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnDeletar)
        Me.RibbonPageGroup11.Name = "RibbonPageGroup11"
        Me.RibbonPageGroup11.ShowCaptionButton = False
        '
        'RibbonPageGroup12
        '
        Me.RibbonPageGroup12.ItemLinks.Add(Me.btnFechar)
        Me.RibbonPageGroup12.Name = "RibbonPageGroup12"
        Me.RibbonPageGroup12.ShowCaptionButton = False
        '
        'RibbonPageGroup9
        '
        Me.RibbonPageGroup9.Name = "RibbonPageGroup9"
        Me.RibbonPageGroup9.Text = "RibbonPageGroup1"
        '
        'GroupControl1
        '
        Me.GroupControl1.AutoSize = True
        Me.GroupControl1.Controls.Add(Me.PrgAguarde)
        Me.GroupControl1.Controls.Add(Me.grdControlDeletarFechamento)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 144)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1011, 576)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "GroupControl1"
        '
        'PrgAguarde
        '
        Me.PrgAguarde.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PrgAguarde.Appearance.Options.UseBackColor = True
        Me.PrgAguarde.BarAnimationElementThickness = 2
        Me.PrgAguarde.Location = New System.Drawing.Point(353, 61)
        Me.PrgAguarde.Name = "PrgAguarde"
        Me.PrgAguarde.Size = New System.Drawing.Size(311, 113)
        Me.PrgAguarde.TabIndex = 1
        Me.PrgAguarde.Text = "PrgAguarde"
        Me.PrgAguarde.Visible = False
        '
        'grdControlDeletarFechamento
        '
        Me.grdControlDeletarFechamento.Location = New System.Drawing.Point(0, 0)
        Me.grdControlDeletarFechamento.MainView = Me.grdViewDeletarFechamento
        Me.grdControlDeletarFechamento.MenuManager = Me.RibbonControl1
        Me.grdControlDeletarFechamento.Name = "grdControlDeletarFechamento"
        Me.grdControlDeletarFechamento.Size = New System.Drawing.Size(1008, 573)
        Me.grdControlDeletarFechamento.TabIndex = 0
        Me.grdControlDeletarFechamento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewDeletarFechamento, Me.GridView2})
        '
        'grdViewDeletarFechamento
        '
        Me.grdViewDeletarFechamento.GridControl = Me.grdControlDeletarFechamento
        Me.grdViewDeletarFechamento.Name = "grdViewDeletarFechamento"
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.grdControlDeletarFechamento
        Me.GridView2.Name = "GridView2"
        '
        'cboEmpresa
        '
        Me.cboEmpresa.EditValue = "Selecione Empresa"
        Me.cboEmpresa.Location = New System.Drawing.Point(7, 118)
        Me.cboEmpresa.MenuManager = Me.RibbonControl1
        Me.cboEmpresa.Name = "cboEmpresa"
        Me.cboEmpresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEmpresa.Properties.DisplayMember = "Selecione Empresa"
        Me.cboEmpresa.Properties.NullText = "Selecione a Empresa"
        Me.cboEmpresa.Properties.ValueMember = "Selecione Empresa"
        Me.cboEmpresa.Size = New System.Drawing.Size(298, 20)
        Me.cboEmpresa.TabIndex = 2
        '
        'cboDateInicial
        '
        Me.cboDateInicial.EditValue = New Date(CType(0, Long))
        Me.cboDateInicial.Location = New System.Drawing.Point(311, 118)
        Me.cboDateInicial.MenuManager = Me.RibbonControl1
        Me.cboDateInicial.Name = "cboDateInicial"
        Me.cboDateInicial.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboDateInicial.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboDateInicial.Size = New System.Drawing.Size(141, 20)
        Me.cboDateInicial.TabIndex = 3
        '
        'cboDateFinal
        '
        Me.cboDateFinal.EditValue = New Date(CType(0, Long))
        Me.cboDateFinal.Location = New System.Drawing.Point(458, 118)
        Me.cboDateFinal.MenuManager = Me.RibbonControl1
        Me.cboDateFinal.Name = "cboDateFinal"
        Me.cboDateFinal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboDateFinal.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboDateFinal.Size = New System.Drawing.Size(141, 20)
        Me.cboDateFinal.TabIndex = 4
        '
        'Label_Empresa
        '
        Me.Label_Empresa.AutoSize = True
        Me.Label_Empresa.Location = New System.Drawing.Point(7, 101)
        Me.Label_Empresa.Name = "Label_Empresa"
        Me.Label_Empresa.Size = New System.Drawing.Size(48, 13)
        Me.Label_Empresa.TabIndex = 5
        Me.Label_Empresa.Text = "Empresa"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(308, 102)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Data Inicial"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(455, 102)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Data Final"
        '
        'frm_deletar_fechamento
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label_Empresa)
        Me.Controls.Add(Me.cboDateFinal)
        Me.Controls.Add(Me.cboDateInicial)
        Me.Controls.Add(Me.cboEmpresa)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_deletar_fechamento"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Alterar Fechamento de Caixa"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.grdControlDeletarFechamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewDeletarFechamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDateInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDateInicial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDateFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDateFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup9 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonGroup1 As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents BarButtonGroup2 As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents BarButtonGroup3 As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents btnConsultar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDeletar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFechar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup10 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup11 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup12 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnNewConsulta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cboEmpresa As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cboDateInicial As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cboDateFinal As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label_Empresa As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents grdControlDeletarFechamento As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewDeletarFechamento As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PrgAguarde As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents btn_alterar_fechamento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup13 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
