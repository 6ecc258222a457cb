<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_produtos_bloqueia_desbloqueia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_produtos_bloqueia_desbloqueia))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFechar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnConsulta = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cboStatus = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblDescricao = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.lcgGrupo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCodigo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDescricao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciStatus = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCodigo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDescricao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnGravar, Me.btnFechar, Me.btnConsulta})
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
        Me.RibbonControl1.Size = New System.Drawing.Size(626, 93)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Gravar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGravar.Id = 1
        Me.btnGravar.ImageOptions.Image = CType(resources.GetObject("btnGravar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGravar.ImageOptions.LargeImage = CType(resources.GetObject("btnGravar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnGravar.Name = "btnGravar"
        '
        'btnFechar
        '
        Me.btnFechar.Caption = "Fechar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnFechar.Id = 2
        Me.btnFechar.ImageOptions.Image = CType(resources.GetObject("btnFechar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFechar.ImageOptions.LargeImage = CType(resources.GetObject("btnFechar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFechar.Name = "btnFechar"
        '
        'btnConsulta
        '
        Me.btnConsulta.Caption = "Consulta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F2)"
        Me.btnConsulta.Id = 3
        Me.btnConsulta.ImageOptions.Image = CType(resources.GetObject("btnConsulta.ImageOptions.Image"), System.Drawing.Image)
        Me.btnConsulta.ImageOptions.LargeImage = CType(resources.GetObject("btnConsulta.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnConsulta.Name = "btnConsulta"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup3, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnGravar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnConsulta)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnFechar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 552)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(626, 25)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.grdControlProdutos)
        Me.lcBase.Controls.Add(Me.cboStatus)
        Me.lcBase.Controls.Add(Me.lblDescricao)
        Me.lcBase.Controls.Add(Me.txtCodigo)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 93)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgGrupo
        Me.lcBase.Size = New System.Drawing.Size(626, 459)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(12, 52)
        Me.grdControlProdutos.MainView = Me.grdViewProdutos
        Me.grdControlProdutos.MenuManager = Me.RibbonControl1
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(602, 395)
        Me.grdControlProdutos.TabIndex = 3
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutos})
        '
        'grdViewProdutos
        '
        Me.grdViewProdutos.GridControl = Me.grdControlProdutos
        Me.grdViewProdutos.Name = "grdViewProdutos"
        '
        'cboStatus
        '
        Me.cboStatus.Location = New System.Drawing.Point(514, 28)
        Me.cboStatus.MenuManager = Me.RibbonControl1
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStatus.Properties.Appearance.Options.UseFont = True
        Me.cboStatus.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboStatus.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboStatus.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboStatus.Size = New System.Drawing.Size(100, 20)
        Me.cboStatus.TabIndex = 2
        '
        'lblDescricao
        '
        Me.lblDescricao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricao.Appearance.Options.UseFont = True
        Me.lblDescricao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblDescricao.Location = New System.Drawing.Point(116, 28)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Size = New System.Drawing.Size(394, 20)
        Me.lblDescricao.TabIndex = 1
        '
        'txtCodigo
        '
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(12, 28)
        Me.txtCodigo.MenuManager = Me.RibbonControl1
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Properties.Appearance.Options.UseFont = True
        Me.txtCodigo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigo.Size = New System.Drawing.Size(100, 20)
        Me.txtCodigo.TabIndex = 0
        '
        'lcgGrupo
        '
        Me.lcgGrupo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgGrupo.GroupBordersVisible = False
        Me.lcgGrupo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCodigo, Me.lciDescricao, Me.lciStatus, Me.LayoutControlItem1})
        Me.lcgGrupo.Name = "lcgGrupo"
        Me.lcgGrupo.Size = New System.Drawing.Size(626, 459)
        Me.lcgGrupo.TextVisible = False
        '
        'lciCodigo
        '
        Me.lciCodigo.Control = Me.txtCodigo
        Me.lciCodigo.Location = New System.Drawing.Point(0, 0)
        Me.lciCodigo.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciCodigo.MinSize = New System.Drawing.Size(104, 40)
        Me.lciCodigo.Name = "lciCodigo"
        Me.lciCodigo.Size = New System.Drawing.Size(104, 40)
        Me.lciCodigo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCodigo.Text = "Código"
        Me.lciCodigo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCodigo.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciDescricao
        '
        Me.lciDescricao.Control = Me.lblDescricao
        Me.lciDescricao.Location = New System.Drawing.Point(104, 0)
        Me.lciDescricao.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciDescricao.MinSize = New System.Drawing.Size(170, 40)
        Me.lciDescricao.Name = "lciDescricao"
        Me.lciDescricao.Size = New System.Drawing.Size(398, 40)
        Me.lciDescricao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDescricao.Text = "Descricao do Produto"
        Me.lciDescricao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDescricao.TextSize = New System.Drawing.Size(102, 13)
        '
        'lciStatus
        '
        Me.lciStatus.Control = Me.cboStatus
        Me.lciStatus.Location = New System.Drawing.Point(502, 0)
        Me.lciStatus.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciStatus.MinSize = New System.Drawing.Size(104, 40)
        Me.lciStatus.Name = "lciStatus"
        Me.lciStatus.Size = New System.Drawing.Size(104, 40)
        Me.lciStatus.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciStatus.Text = "Status"
        Me.lciStatus.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciStatus.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlProdutos
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(606, 399)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'frm_produtos_bloqueia_desbloqueia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(626, 577)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_produtos_bloqueia_desbloqueia"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bloqueia ou Desbloqueia Produtos"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCodigo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDescricao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFechar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgGrupo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlProdutos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cboStatus As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblDescricao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodigo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciCodigo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDescricao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciStatus As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnConsulta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
