<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_consulta_cnpj
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_consulta_cnpj))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnConfirma = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.txtResultado = New DevExpress.XtraEditors.MemoEdit()
        Me.btnConsulta = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCnpj = New DevExpress.XtraEditors.TextEdit()
        Me.cboEstado = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciEstado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciCnpj = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnConsulta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciResutado = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.txtResultado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCnpj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEstado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEstado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCnpj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciResutado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnConfirma, Me.btnVoltar})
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
        Me.RibbonControl1.Size = New System.Drawing.Size(800, 93)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btnNovo.Id = 1
        Me.btnNovo.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNovo.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'btnConfirma
        '
        Me.btnConfirma.Caption = "Confirmar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnConfirma.Id = 2
        Me.btnConfirma.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.btnConfirma.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnConfirma.Name = "btnConfirma"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Id = 3
        Me.btnVoltar.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.btnVoltar.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem3.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3})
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
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnConfirma)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 425)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(800, 25)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.txtResultado)
        Me.lcBase.Controls.Add(Me.btnConsulta)
        Me.lcBase.Controls.Add(Me.txtCnpj)
        Me.lcBase.Controls.Add(Me.cboEstado)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 93)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(855, 164, 650, 400))
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(800, 332)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'txtResultado
        '
        Me.txtResultado.Location = New System.Drawing.Point(12, 77)
        Me.txtResultado.MenuManager = Me.RibbonControl1
        Me.txtResultado.Name = "txtResultado"
        Me.txtResultado.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResultado.Properties.Appearance.Options.UseFont = True
        Me.txtResultado.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.White
        Me.txtResultado.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtResultado.Properties.ReadOnly = True
        Me.txtResultado.Size = New System.Drawing.Size(776, 243)
        Me.txtResultado.StyleController = Me.lcBase
        Me.txtResultado.TabIndex = 7
        '
        'btnConsulta
        '
        Me.btnConsulta.ImageOptions.Image = CType(resources.GetObject("btnConsulta.ImageOptions.Image"), System.Drawing.Image)
        Me.btnConsulta.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnConsulta.Location = New System.Drawing.Point(260, 12)
        Me.btnConsulta.Name = "btnConsulta"
        Me.btnConsulta.Size = New System.Drawing.Size(50, 40)
        Me.btnConsulta.StyleController = Me.lcBase
        Me.btnConsulta.TabIndex = 6
        '
        'txtCnpj
        '
        Me.txtCnpj.EditValue = ""
        Me.txtCnpj.Location = New System.Drawing.Point(106, 28)
        Me.txtCnpj.MenuManager = Me.RibbonControl1
        Me.txtCnpj.Name = "txtCnpj"
        Me.txtCnpj.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCnpj.Properties.Appearance.Options.UseFont = True
        Me.txtCnpj.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCnpj.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCnpj.Size = New System.Drawing.Size(150, 22)
        Me.txtCnpj.StyleController = Me.lcBase
        Me.txtCnpj.TabIndex = 5
        '
        'cboEstado
        '
        Me.cboEstado.EnterMoveNextControl = True
        Me.cboEstado.Location = New System.Drawing.Point(12, 28)
        Me.cboEstado.MenuManager = Me.RibbonControl1
        Me.cboEstado.Name = "cboEstado"
        Me.cboEstado.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEstado.Properties.Appearance.Options.UseFont = True
        Me.cboEstado.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboEstado.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboEstado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEstado.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboEstado.Size = New System.Drawing.Size(90, 22)
        Me.cboEstado.StyleController = Me.lcBase
        Me.cboEstado.TabIndex = 4
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciEstado, Me.EmptySpaceItem1, Me.lciCnpj, Me.lciBtnConsulta, Me.lciResutado})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(800, 332)
        Me.lcgBase.TextVisible = False
        '
        'lciEstado
        '
        Me.lciEstado.Control = Me.cboEstado
        Me.lciEstado.Location = New System.Drawing.Point(0, 0)
        Me.lciEstado.MaxSize = New System.Drawing.Size(94, 0)
        Me.lciEstado.MinSize = New System.Drawing.Size(94, 24)
        Me.lciEstado.Name = "lciEstado"
        Me.lciEstado.Size = New System.Drawing.Size(94, 44)
        Me.lciEstado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEstado.Text = "Estado"
        Me.lciEstado.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciEstado.TextSize = New System.Drawing.Size(48, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 44)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 5)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 5)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(780, 5)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciCnpj
        '
        Me.lciCnpj.Control = Me.txtCnpj
        Me.lciCnpj.Location = New System.Drawing.Point(94, 0)
        Me.lciCnpj.MaxSize = New System.Drawing.Size(154, 0)
        Me.lciCnpj.MinSize = New System.Drawing.Size(154, 24)
        Me.lciCnpj.Name = "lciCnpj"
        Me.lciCnpj.Size = New System.Drawing.Size(154, 44)
        Me.lciCnpj.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCnpj.Text = "Cnpj"
        Me.lciCnpj.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCnpj.TextSize = New System.Drawing.Size(48, 13)
        '
        'lciBtnConsulta
        '
        Me.lciBtnConsulta.Control = Me.btnConsulta
        Me.lciBtnConsulta.Location = New System.Drawing.Point(248, 0)
        Me.lciBtnConsulta.MaxSize = New System.Drawing.Size(54, 44)
        Me.lciBtnConsulta.MinSize = New System.Drawing.Size(54, 26)
        Me.lciBtnConsulta.Name = "lciBtnConsulta"
        Me.lciBtnConsulta.Size = New System.Drawing.Size(532, 44)
        Me.lciBtnConsulta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnConsulta.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnConsulta.TextVisible = False
        '
        'lciResutado
        '
        Me.lciResutado.Control = Me.txtResultado
        Me.lciResutado.Location = New System.Drawing.Point(0, 49)
        Me.lciResutado.MinSize = New System.Drawing.Size(113, 20)
        Me.lciResutado.Name = "lciResutado"
        Me.lciResutado.Size = New System.Drawing.Size(780, 263)
        Me.lciResutado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciResutado.Text = "Resultado"
        Me.lciResutado.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciResutado.TextSize = New System.Drawing.Size(48, 13)
        '
        'frm_consulta_cnpj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_consulta_cnpj"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Consulta Cnpj"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.txtResultado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCnpj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEstado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEstado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCnpj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciResutado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnConfirma As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnConsulta As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCnpj As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboEstado As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciEstado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciCnpj As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnConsulta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtResultado As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lciResutado As DevExpress.XtraLayout.LayoutControlItem
End Class
